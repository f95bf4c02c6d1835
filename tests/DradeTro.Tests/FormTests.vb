''' <summary>For tests that drive the program's forms: message boxes answered, forms closed after.</summary>
Public MustInherit Class FormTests
    <SetUp> Public Sub ResetUi()
        Ui.Reset()
    End Sub

    <TearDown> Public Sub CloseForms()
        common.pGroupOwnerID = 0
        Session.CloseAll()
    End Sub
End Class
