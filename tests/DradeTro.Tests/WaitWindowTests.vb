''' <summary>
''' Checks that WaitWindow.Show returns the value the worker puts in e.Result, and rethrows the
''' worker's exception with its type and message kept.
''' </summary>
Public Class WaitWindowTests
    Inherits FormTests

    <Test> Public Sub ShowReturnsTheWorkersResult()
        Dim result = WaitWindow.Show(Sub(sender As Object, e As WaitWindowEventArgs) e.Result = 42)
        Assert.AreEqual(42, result)
    End Sub

    <Test> Public Sub ShowThrowsTheWorkersErrorAgain()
        ' Asserting on WebException, not Exception, checks that Show keeps the thrown type.
        Dim ex = Assert.Throws(Of Net.WebException)(Sub() WaitWindow.Show(Sub(sender As Object, e As WaitWindowEventArgs)
                                                                                 Throw New Net.WebException("down")
                                                                             End Sub))
        Assert.AreEqual("down", ex.Message)
    End Sub
End Class
