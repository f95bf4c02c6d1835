' Carries the ids, stream and deletion details of an event-activity friend entry as a plain data
' object. Each of its six private fields is read and written only through its matching property,
' with no validation or cross-field rules. The class attributes let XmlSerializer map the public
' properties to elements in the given XML namespace, and let runtime serializers copy the private
' fields.
Namespace VelriNix
<DebuggerStepThrough()>
<CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://velrinix.in/")>
Public Class EventActivityFriendENT

    Private eventActivityFriendIDField As Long

    Private eventActivityIDField As Long

    Private friendUserIDField As Long

    ''' <summary>
    ''' Stored as an Integer, not a Boolean, so XmlSerializer writes it as a number and any integer
    ''' value round-trips unchanged. Nothing here gives particular values a meaning.
    ''' </summary>
    Private isDeletedField As Integer

    Private deletedDateTimeField As System.Nullable(Of Date)

    Private streamIDField As Integer

    Public Property EventActivityFriendID() As Long
        Get
            Return Me.eventActivityFriendIDField
        End Get
        Set(value As Long)
            Me.eventActivityFriendIDField = value
        End Set
    End Property

    Public Property EventActivityID() As Long
        Get
            Return Me.eventActivityIDField
        End Get
        Set(value As Long)
            Me.eventActivityIDField = value
        End Set
    End Property

    Public Property FriendUserID() As Long
        Get
            Return Me.friendUserIDField
        End Get
        Set(value As Long)
            Me.friendUserIDField = value
        End Set
    End Property

    Public Property IsDeleted() As Integer
        Get
            Return Me.isDeletedField
        End Get
        Set(value As Integer)
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' IsNullable:=True makes XmlSerializer write an element marked xsi:nil when the value is
    ''' Nothing, rather than leaving the element out. Reading that element back yields Nothing
    ''' again.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property DeletedDateTime() As System.Nullable(Of Date)
        Get
            Return Me.deletedDateTimeField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.deletedDateTimeField = value
        End Set
    End Property

    Public Property StreamID() As Integer
        Get
            Return Me.streamIDField
        End Get
        Set(value As Integer)
            Me.streamIDField = value
        End Set
    End Property

End Class
End Namespace
