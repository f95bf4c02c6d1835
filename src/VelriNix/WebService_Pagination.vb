Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VelriNix
    
    ''' <summary>
    ''' SOAP client for the WebService_PaginationSoap binding. Each remote operation appears as four
    ''' pieces: a blocking method, two Async overloads, a private completion callback, and a public
    ''' Completed event. The binding namespace is written on every request and response element, so
    ''' it must match the service exactly. DebuggerStepThrough makes the debugger step over these
    ''' members. The designer category keeps the file opening as code rather than in a component
    ''' designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebService_PaginationSoap", [Namespace]:="https://velrinix.example/")>  _
    Public Class WebService_Pagination
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegates, one per operation. Each stays Nothing until the first Async call
        ''' of its operation creates it. After that, the same delegate is reused for every later
        ''' call of that operation.
        ''' </summary>
        Private DeleteQuestionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetExplanationByID51 completions. Its callback wraps the reply in
        ''' GetExplanationByID51CompletedEventArgs before raising the matching event.
        ''' </summary>
        Private GetExplanationByID51OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertQuestion completions. It is kept apart from the InsertQuestionV2
        ''' delegate even though the two operations take identical arguments.
        ''' </summary>
        Private InsertQuestionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertQuestionV2 completions. It routes only to InsertQuestionV2Completed
        ''' and never to InsertQuestionCompleted.
        ''' </summary>
        Private InsertQuestionV2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateHtmlContent completions. The operation sends a QuestionContent and
        ''' returns a Boolean.
        ''' </summary>
        Private UpdateHtmlContentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateQuestion completions. Its callback carries the Integer reply inside
        ''' UpdateQuestionCompletedEventArgs.
        ''' </summary>
        Private UpdateQuestionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for the Count operation of the add-edit listing. It is separate from the
        ''' delegate of the paged call, so a count and a page completing together raise different
        ''' events.
        ''' </summary>
        Private GetAllAddEditQuestionsByGroupID51CountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for the paged add-edit listing, the call that takes startRow and endRow.
        ''' </summary>
        Private GetAllAddEditQuestionsByGroupID51OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetMarksList completions. It is set only by the three-argument
        ''' GetMarksListAsync, which the two-argument overload forwards to.
        ''' </summary>
        Private GetMarksListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateHTMLQuestion completions. It is distinct from UpdateQuestion's
        ''' delegate despite the identical argument shapes.
        ''' </summary>
        Private UpdateHTMLQuestionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for checkExplnInsertOrNot completions. The name begins in lower case, and the
        ''' callback keeps that spelling as OncheckExplnInsertOrNotOperationCompleted.
        ''' </summary>
        Private checkExplnInsertOrNotOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateExplanation completions. That operation sends a
        ''' QuestionExplainationENT.
        ''' </summary>
        Private UpdateExplanationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateHTMLExplanation completions. It is kept apart from
        ''' UpdateExplanation's delegate.
        ''' </summary>
        Private UpdateHTMLExplanationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertUpdateSummaryV2 completions. That operation takes nine positional
        ''' arguments.
        ''' </summary>
        Private InsertUpdateSummaryV2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetSummaryByID51 completions. Its callback raises
        ''' GetSummaryByID51Completed.
        ''' </summary>
        Private GetSummaryByID51OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateSummary completions. It is independent of the InsertUpdateSummaryV2
        ''' delegate.
        ''' </summary>
        Private UpdateSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertQuestions completions, the call that sends a whole QuestionENT array
        ''' at once.
        ''' </summary>
        Private InsertQuestionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllTopicsBySubjectAndGroupID51 completions.
        ''' </summary>
        Private GetAllTopicsBySubjectAndGroupID51OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllSubjectsByGroupID51 completions. GetAllVelriNixSubjects keeps its own
        ''' delegate even though the arguments match.
        ''' </summary>
        Private GetAllSubjectsByGroupID51OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertSubject completions. The Integer reply reaches handlers through
        ''' InsertSubjectCompletedEventArgs.
        ''' </summary>
        Private InsertSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateSubject completions, separate from InsertSubject's.
        ''' </summary>
        Private UpdateSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for DeleteSubject completions. That call identifies the subject by subjectID.
        ''' </summary>
        Private DeleteSubjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllVelriNixSubjects completions.
        ''' </summary>
        Private GetAllVelriNixSubjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertFileInfo completions. Its callback raises InsertFileInfoCompleted
        ''' once the upload and the reply have finished.
        ''' </summary>
        Private InsertFileInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UploadImage completions. Its callback raises plain AsyncCompletedEventArgs
        ''' because that operation returns no value.
        ''' </summary>
        Private UploadImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateUsage completions. The Boolean reply travels inside
        ''' UpdateUsageCompletedEventArgs.
        ''' </summary>
        Private UpdateUsageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllStreamUnderCollegeRegisteredByID completions.
        ''' </summary>
        Private GetAllStreamUnderCollegeRegisteredByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllState51 completions. That operation sends an empty argument array.
        ''' </summary>
        Private GetAllState51OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllCityByStateIDs completions.
        ''' </summary>
        Private GetAllCityByStateIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetUniversalDateTime completions. Its callback carries a Date result.
        ''' </summary>
        Private GetUniversalDateTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllTopicsByGroupID51 completions, separate from the delegate of
        ''' GetAllTopicsByGroupID.
        ''' </summary>
        Private GetAllTopicsByGroupID51OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateTopic completions.
        ''' </summary>
        Private UpdateTopicOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for DeleteTopic51 completions. DeleteTopic keeps its own delegate, so handlers
        ''' for one never see the other.
        ''' </summary>
        Private DeleteTopic51OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertTopic completions.
        ''' </summary>
        Private InsertTopicOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for DeleteTopic completions.
        ''' </summary>
        Private DeleteTopicOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllTopicsByCollegeID completions.
        ''' </summary>
        Private GetAllTopicsByCollegeIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllTopicsByGroupID completions.
        ''' </summary>
        Private GetAllTopicsByGroupIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetUserDetails7 completions. Its callback carries a DataSet rather than a
        ''' DataTable.
        ''' </summary>
        Private GetUserDetails7OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetQuestionForTest completions. Its callback carries a String result.
        ''' </summary>
        Private GetQuestionForTestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetQuestionByID completions.
        ''' </summary>
        Private GetQuestionByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertTAAppError completions.
        ''' </summary>
        Private InsertTAAppErrorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetEntity completions.
        ''' </summary>
        Private GetEntityOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllQuestionDoubtsByUserID completions, with a DataSet result.
        ''' </summary>
        Private GetAllQuestionDoubtsByUserIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetAllQuestionDoubtsStatus completions.
        ''' </summary>
        Private GetAllQuestionDoubtsStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for SaveTAComments completions. InsertStatus keeps its own delegate, so the two
        ''' events stay separate.
        ''' </summary>
        Private SaveTACommentsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertStatus completions, the last of the per-operation delegates.
        ''' </summary>
        Private InsertStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials counts as chosen by a caller. Only the constructor
        ''' sets it to false, and only for a local endpoint. Once it is true, nothing in this class
        ''' sets it back to false.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from the application setting first, because the credential test below
        ''' inspects Me.Url. Only after the address is stored can the constructor decide whether
        ''' default Windows credentials apply to this instance.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs before anything here. The base Url and
            ' UseDefaultCredentials therefore hold their base-class defaults when the shadowed Url
            ' setter first compares the old address with the new one.
            MyBase.New
            ' This assignment goes through the shadowed Url setter. At this point the base Url is
            ' still Nothing, so IsLocalFileSystemWebService returns false for the old value and
            ' the setter cannot clear credentials during construction.
            Me.Url = My.MySettings.Default.VelriNix_VelriNix_WebService_Pagination
            ' For a localhost endpoint on port 1024 or higher, the client sends the current
            ' Windows identity. The flag stays false so that a later switch to a non-local Url can
            ' undo this without caller action.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials setter, which
                ' also sets useDefaultCredentialsSetExplicitly to true. The assignment that
                ' follows must come after it, or the flag would stay true and a later move to a
                ' remote Url would keep the default credentials.
                Me.UseDefaultCredentials = true
                ' Lowers the flag that the setter just raised. If the order of these two
                ' assignments were swapped, the constructor would leave the flag true, and the
                ' automatic reset in the Url setter could never fire for this instance.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other endpoint is treated as if credentials had been chosen on purpose. The
                ' Url setter then never touches UseDefaultCredentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides. The credential reset runs only when Url is set through a
        ''' reference typed as this class. Setting Url through a SoapHttpClientProtocol reference
        ''' goes straight to the base property and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads the base property directly. The getter adds no logic, so a reference typed
                ' as this class and a base-type reference both see the same address.
                Return MyBase.Url
            End Get
            Set
                ' The test reads MyBase.Url before the assignment below, so it compares the old
                ' address with the new one. If the assignment moved above the test, both checks
                ' would see the new value and the credential reset could never fire.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Default credentials are cleared only when all three hold: the old address
                    ' was a localhost service on port 1024 or higher, no caller ever set
                    ' UseDefaultCredentials, and the new address is not such a service. Moving
                    ' from localhost on port 8080 to a remote host clears them. Moving between two
                    ' remote hosts leaves them alone.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored whatever the test decided. Because AndAlso stops
                ' early, a malformed new address reaches System.Uri only when the old address was
                ' local and the flag is false. Otherwise it is stored as given, and the error
                ' surfaces on the next call.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' The same Shadows rule applies here. Only assignments through this class's type record
        ''' the explicit choice. An assignment through a base-type reference changes the credentials
        ''' without setting the flag, so a later Url change may still clear them.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns whatever the base holds, whether it was set here, by the constructor or
                ' through a base-type reference. The flag plays no part in reading.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value lives only in the base class. This property keeps no copy of its own,
                ' so the getter and the base always agree.
                MyBase.UseDefaultCredentials = value
                ' The flag is set on every assignment, including one that writes back the value
                ' already held. After that the Url setter will never reset credentials on this
                ' instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Public Event declares a hidden backing field named with an Event suffix, here
        ''' DeleteQuestionCompletedEvent. The completion callbacks read that field to see whether
        ''' any handler is attached.
        ''' </summary>
        Public Event DeleteQuestionCompleted As DeleteQuestionCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnGetExplanationByID51OperationCompleted. The blocking
        ''' GetExplanationByID51 returns its DataTable directly and never raises it.
        ''' </summary>
        Public Event GetExplanationByID51Completed As GetExplanationByID51CompletedEventHandler
        
        ''' <summary>
        ''' Reached only through InsertQuestionAsync. A handler attached here hears nothing from
        ''' InsertQuestionV2Async.
        ''' </summary>
        Public Event InsertQuestionCompleted As InsertQuestionCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for InsertQuestionV2Async calls. A handler wired only to
        ''' InsertQuestionCompleted misses them.
        ''' </summary>
        Public Event InsertQuestionV2Completed As InsertQuestionV2CompletedEventHandler
        
        ''' <summary>
        ''' Raised after UpdateHtmlContentAsync finishes, whether the call succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Public Event UpdateHtmlContentCompleted As UpdateHtmlContentCompletedEventHandler
        
        ''' <summary>
        ''' Fires for UpdateQuestionAsync only. UpdateHTMLQuestionAsync has its own event.
        ''' </summary>
        Public Event UpdateQuestionCompleted As UpdateQuestionCompletedEventHandler
        
        ''' <summary>
        ''' Completion of the Count call. Pair it with the paged listing's event by UserState if
        ''' both are in flight at once.
        ''' </summary>
        Public Event GetAllAddEditQuestionsByGroupID51CountCompleted As GetAllAddEditQuestionsByGroupID51CountCompletedEventHandler
        
        ''' <summary>
        ''' Completion of the paged listing call that takes startRow and endRow.
        ''' </summary>
        Public Event GetAllAddEditQuestionsByGroupID51Completed As GetAllAddEditQuestionsByGroupID51CompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetMarksListAsync completions.
        ''' </summary>
        Public Event GetMarksListCompleted As GetMarksListCompletedEventHandler
        
        ''' <summary>
        ''' Raised for UpdateHTMLQuestionAsync completions, separately from UpdateQuestionCompleted.
        ''' </summary>
        Public Event UpdateHTMLQuestionCompleted As UpdateHTMLQuestionCompletedEventHandler
        
        ''' <summary>
        ''' Raised for checkExplnInsertOrNotAsync. The lower-case start matches the operation name.
        ''' </summary>
        Public Event checkExplnInsertOrNotCompleted As checkExplnInsertOrNotCompletedEventHandler
        
        ''' <summary>
        ''' Raised for UpdateExplanationAsync completions.
        ''' </summary>
        Public Event UpdateExplanationCompleted As UpdateExplanationCompletedEventHandler
        
        ''' <summary>
        ''' Raised for UpdateHTMLExplanationAsync completions, separately from
        ''' UpdateExplanationCompleted.
        ''' </summary>
        Public Event UpdateHTMLExplanationCompleted As UpdateHTMLExplanationCompletedEventHandler
        
        ''' <summary>
        ''' Raised for InsertUpdateSummaryV2Async completions.
        ''' </summary>
        Public Event InsertUpdateSummaryV2Completed As InsertUpdateSummaryV2CompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetSummaryByID51Async completions.
        ''' </summary>
        Public Event GetSummaryByID51Completed As GetSummaryByID51CompletedEventHandler
        
        ''' <summary>
        ''' Raised for UpdateSummaryAsync completions.
        ''' </summary>
        Public Event UpdateSummaryCompleted As UpdateSummaryCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an InsertQuestionsAsync batch call completes. One event covers the whole
        ''' array.
        ''' </summary>
        Public Event InsertQuestionsCompleted As InsertQuestionsCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllTopicsBySubjectAndGroupID51Async completions.
        ''' </summary>
        Public Event GetAllTopicsBySubjectAndGroupID51Completed As GetAllTopicsBySubjectAndGroupID51CompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllSubjectsByGroupID51Async. GetAllVelriNixSubjectsAsync raises a
        ''' different event.
        ''' </summary>
        Public Event GetAllSubjectsByGroupID51Completed As GetAllSubjectsByGroupID51CompletedEventHandler
        
        ''' <summary>
        ''' Raised for InsertSubjectAsync completions.
        ''' </summary>
        Public Event InsertSubjectCompleted As InsertSubjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised for UpdateSubjectAsync completions.
        ''' </summary>
        Public Event UpdateSubjectCompleted As UpdateSubjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised for DeleteSubjectAsync completions.
        ''' </summary>
        Public Event DeleteSubjectCompleted As DeleteSubjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllVelriNixSubjectsAsync completions.
        ''' </summary>
        Public Event GetAllVelriNixSubjectsCompleted As GetAllVelriNixSubjectsCompletedEventHandler
        
        ''' <summary>
        ''' Raised once InsertFileInfoAsync finishes sending the file and the reply arrives, or once
        ''' it fails.
        ''' </summary>
        Public Event InsertFileInfoCompleted As InsertFileInfoCompletedEventHandler
        
        ''' <summary>
        ''' Uses AsyncCompletedEventHandler-style arguments without a result, because UploadImage
        ''' returns nothing.
        ''' </summary>
        Public Event UploadImageCompleted As UploadImageCompletedEventHandler
        
        ''' <summary>
        ''' Raised for UpdateUsageAsync completions.
        ''' </summary>
        Public Event UpdateUsageCompleted As UpdateUsageCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllStreamUnderCollegeRegisteredByIDAsync completions.
        ''' </summary>
        Public Event GetAllStreamUnderCollegeRegisteredByIDCompleted As GetAllStreamUnderCollegeRegisteredByIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllState51Async completions.
        ''' </summary>
        Public Event GetAllState51Completed As GetAllState51CompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllCityByStateIDsAsync completions.
        ''' </summary>
        Public Event GetAllCityByStateIDsCompleted As GetAllCityByStateIDsCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetUniversalDateTimeAsync completions.
        ''' </summary>
        Public Event GetUniversalDateTimeCompleted As GetUniversalDateTimeCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllTopicsByGroupID51Async. GetAllTopicsByGroupIDAsync raises its own
        ''' event.
        ''' </summary>
        Public Event GetAllTopicsByGroupID51Completed As GetAllTopicsByGroupID51CompletedEventHandler
        
        ''' <summary>
        ''' Raised for UpdateTopicAsync completions.
        ''' </summary>
        Public Event UpdateTopicCompleted As UpdateTopicCompletedEventHandler
        
        ''' <summary>
        ''' Raised for DeleteTopic51Async completions.
        ''' </summary>
        Public Event DeleteTopic51Completed As DeleteTopic51CompletedEventHandler
        
        ''' <summary>
        ''' Raised for InsertTopicAsync completions.
        ''' </summary>
        Public Event InsertTopicCompleted As InsertTopicCompletedEventHandler
        
        ''' <summary>
        ''' Raised for DeleteTopicAsync, separately from DeleteTopic51Completed.
        ''' </summary>
        Public Event DeleteTopicCompleted As DeleteTopicCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllTopicsByCollegeIDAsync completions.
        ''' </summary>
        Public Event GetAllTopicsByCollegeIDCompleted As GetAllTopicsByCollegeIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllTopicsByGroupIDAsync completions.
        ''' </summary>
        Public Event GetAllTopicsByGroupIDCompleted As GetAllTopicsByGroupIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetUserDetails7Async completions.
        ''' </summary>
        Public Event GetUserDetails7Completed As GetUserDetails7CompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetQuestionForTestAsync completions.
        ''' </summary>
        Public Event GetQuestionForTestCompleted As GetQuestionForTestCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetQuestionByIDAsync completions.
        ''' </summary>
        Public Event GetQuestionByIDCompleted As GetQuestionByIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised for InsertTAAppErrorAsync completions. A failure to record the error arrives here
        ''' in Error rather than being thrown.
        ''' </summary>
        Public Event InsertTAAppErrorCompleted As InsertTAAppErrorCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetEntityAsync completions.
        ''' </summary>
        Public Event GetEntityCompleted As GetEntityCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllQuestionDoubtsByUserIDAsync completions.
        ''' </summary>
        Public Event GetAllQuestionDoubtsByUserIDCompleted As GetAllQuestionDoubtsByUserIDCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetAllQuestionDoubtsStatusAsync completions.
        ''' </summary>
        Public Event GetAllQuestionDoubtsStatusCompleted As GetAllQuestionDoubtsStatusCompletedEventHandler
        
        ''' <summary>
        ''' Raised for SaveTACommentsAsync completions.
        ''' </summary>
        Public Event SaveTACommentsCompleted As SaveTACommentsCompletedEventHandler
        
        ''' <summary>
        ''' Raised for InsertStatusAsync completions. It is the last of the per-operation events.
        ''' </summary>
        Public Event InsertStatusCompleted As InsertStatusCompletedEventHandler
        
        ''' <summary>
        ''' The SOAP action and both namespaces must match the server's operation. With Literal use
        ''' and Wrapped style, the arguments travel as child elements named after the parameters.
        ''' Renaming a parameter here, or changing its letter case, changes the element the server
        ''' receives. Returns the Boolean sent back by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/DeleteQuestion", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteQuestion(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String) As Boolean
            ' Invoke blocks the calling thread until the response arrives. A SOAP fault is thrown
            ' as SoapException, and a transport failure as WebException. The array must list the
            ' arguments in the same order as the signature, because they are matched to parameters
            ' by position.
            Dim results() As Object = Me.Invoke("DeleteQuestion", New Object() {questionEnt, streamID, key})
            ' results(0) holds the single return value of the wrapped response.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This short overload passes Nothing as userState. Calls started this way cannot be told
        ''' apart by state in the Completed handler, and CancelAsync has no distinct state to target
        ''' them with.
        ''' </summary>
        Public Overloads Sub DeleteQuestionAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String)
            ' Differs from the four-argument overload only in passing Nothing as userState. It
            ' shares that overload's cached delegate and InvokeAsync call.
            Me.DeleteQuestionAsync(questionEnt, streamID, key, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is created on first use and cached. InvokeAsync returns at once,
        ''' and the outcome arrives later through OnDeleteQuestionOperationCompleted.
        ''' </summary>
        Public Overloads Sub DeleteQuestionAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            ' A Nothing field means no DeleteQuestionAsync call has run on this instance yet.
            ' Nothing sets the field back to Nothing, so in single-threaded use this branch runs
            ' only for the first call.
            If (Me.DeleteQuestionOperationCompleted Is Nothing) Then
                ' AddressOf binds the callback to this instance, so the completion raises
                ' DeleteQuestionCompleted on the same client object that started the request.
                Me.DeleteQuestionOperationCompleted = AddressOf Me.OnDeleteQuestionOperationCompleted
            End If
            ' The name string selects the method whose attributes drive serialization, so it must
            ' equal the name of the synchronous method. The Async overloads carry no SOAP
            ' attributes of their own.
            Me.InvokeAsync("DeleteQuestion", New Object() {questionEnt, streamID, key}, Me.DeleteQuestionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs through the SendOrPostCallback captured when the call started. In Windows Forms, if
        ''' the Async call was made on the UI thread, this runs back on that thread, so handlers may
        ''' touch controls. arg is the InvokeCompletedEventArgs supplied by the base class.
        ''' </summary>
        Private Sub OnDeleteQuestionOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result, any error and the cancelled flag are all
            ' dropped without notice.
            If (Not (Me.DeleteQuestionCompletedEvent) Is Nothing) Then
                ' The base class hands an InvokeCompletedEventArgs to this callback. Any other
                ' object would make the cast throw inside the posted callback rather than at the
                ' Async call site.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures are not thrown here. They travel in invokeArgs.Error and reach the
                ' handler together with Cancelled and UserState.
                RaiseEvent DeleteQuestionCompleted(Me, New DeleteQuestionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes questionUniqueID as Integer, while GetQuestionByID takes a Long under the same
        ''' name. Values above 2,147,483,647 cannot be passed here. The DataTable's columns come
        ''' from the server's response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetExplanationByID51", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExplanationByID51(ByVal questionUniqueID As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As System.Data.DataTable
            ' Element order is questionUniqueID, section, streamID, key. Three of these are
            ' Integers, so swapping two of them still compiles and sends wrong values.
            Dim results() As Object = Me.Invoke("GetExplanationByID51", New Object() {questionUniqueID, section, streamID, key})
            ' The cast is a reference conversion. Nothing passes through as Nothing, and a result
            ' of another type throws InvalidCastException here rather than later in the caller.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetExplanationByID51Async(ByVal questionUniqueID As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Passes Nothing as userState. Overlapping calls started this way raise completions
            ' that carry no state to tell them apart.
            Me.GetExplanationByID51Async(questionUniqueID, section, streamID, key, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array follows the synchronous GetExplanationByID51 signature. InvokeAsync
        ''' maps the values by position onto that method's parameters, so the two lists must stay in
        ''' step.
        ''' </summary>
        Public Overloads Sub GetExplanationByID51Async(ByVal questionUniqueID As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetExplanationByID51OperationCompleted Is Nothing) Then
                Me.GetExplanationByID51OperationCompleted = AddressOf Me.OnGetExplanationByID51OperationCompleted
            End If
            ' Returns at once. The DataTable or the error arrives later through the cached
            ' delegate.
            Me.InvokeAsync("GetExplanationByID51", New Object() {questionUniqueID, section, streamID, key}, Me.GetExplanationByID51OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives completions for every GetExplanationByID51Async call on this instance, whatever
        ''' the userState. Any matching of calls to replies falls to the handler through UserState.
        ''' </summary>
        Private Sub OnGetExplanationByID51OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetExplanationByID51CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the same object array from which the blocking method reads
                ' results(0). A failed call reports through Error here instead of throwing.
                RaiseEvent GetExplanationByID51Completed(Me, New GetExplanationByID51CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one QuestionENT with streamID, key and userTypeID, and returns a DataTable rather
        ''' than a scalar. key comes before userTypeID in this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertQuestion", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertQuestion(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer) As System.Data.DataTable
            ' Arguments in signature order: questionEnt, streamID, key, userTypeID. streamID and
            ' userTypeID are both Integers, so swapping them compiles and sends each value under
            ' the other element name.
            Dim results() As Object = Me.Invoke("InsertQuestion", New Object() {questionEnt, streamID, key, userTypeID})
            ' Nothing here checks the DataTable's columns. Code that reads a named column finds
            ' out that it is missing only when it reads it.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub InsertQuestionAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer)
            ' Handlers of calls started through this overload see UserState as Nothing.
            Me.InsertQuestionAsync(questionEnt, streamID, key, userTypeID, Nothing)
        End Sub
        
        Public Overloads Sub InsertQuestionAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer, ByVal userState As Object)
            If (Me.InsertQuestionOperationCompleted Is Nothing) Then
                Me.InsertQuestionOperationCompleted = AddressOf Me.OnInsertQuestionOperationCompleted
            End If
            ' The name must stay InsertQuestion, not InsertQuestionV2, even though the argument
            ' lists match. The other name would send the other operation's SOAP action with these
            ' same values.
            Me.InvokeAsync("InsertQuestion", New Object() {questionEnt, streamID, key, userTypeID}, Me.InsertQuestionOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertQuestionOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertQuestionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed insert also arrives through this event, with Error set, so success and
                ' failure reach the handler on one path.
                RaiseEvent InsertQuestionCompleted(Me, New InsertQuestionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list and order as InsertQuestion. Only the SOAP action differs, so the
        ''' two stay interchangeable only as far as the service treats them alike.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertQuestionV2", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertQuestionV2(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer) As System.Data.DataTable
            ' Builds the same argument array as InsertQuestion. The operation that runs on the
            ' server is chosen only by this name string and the SOAP action attribute above the
            ' method.
            Dim results() As Object = Me.Invoke("InsertQuestionV2", New Object() {questionEnt, streamID, key, userTypeID})
            ' Like InsertQuestion, it returns whatever DataTable the server sends, with no check
            ' of its shape.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub InsertQuestionV2Async(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer)
            ' Forwards with Nothing as userState to the five-argument overload.
            Me.InsertQuestionV2Async(questionEnt, streamID, key, userTypeID, Nothing)
        End Sub
        
        Public Overloads Sub InsertQuestionV2Async(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer, ByVal userState As Object)
            If (Me.InsertQuestionV2OperationCompleted Is Nothing) Then
                Me.InsertQuestionV2OperationCompleted = AddressOf Me.OnInsertQuestionV2OperationCompleted
            End If
            ' Uses its own cached delegate, separate from InsertQuestion's.
            ' InsertQuestionCompleted handlers never hear about calls made here, and
            ' InsertQuestionV2Completed handlers never hear about InsertQuestion calls.
            Me.InvokeAsync("InsertQuestionV2", New Object() {questionEnt, streamID, key, userTypeID}, Me.InsertQuestionV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertQuestionV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertQuestionV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertQuestionV2Completed only.
                RaiseEvent InsertQuestionV2Completed(Me, New InsertQuestionV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is named questionEnt but typed QuestionContent, not QuestionENT. The
        ''' element sent is still named questionEnt, and its content is serialized from
        ''' QuestionContent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateHtmlContent", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateHtmlContent(ByVal questionEnt As QuestionContent, ByVal streamID As Integer, ByVal key As String) As Boolean
            ' questionEnt is a QuestionContent here. The XML written for it follows
            ' QuestionContent's serializable members, even though the element carries the same
            ' name as the QuestionENT argument in UpdateQuestion.
            Dim results() As Object = Me.Invoke("UpdateHtmlContent", New Object() {questionEnt, streamID, key})
            ' If results(0) were Nothing, the VB CType conversion would give False rather than
            ' throw, so a missing value would read the same as a false reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateHtmlContentAsync(ByVal questionEnt As QuestionContent, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.UpdateHtmlContentAsync(questionEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateHtmlContentAsync(ByVal questionEnt As QuestionContent, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateHtmlContentOperationCompleted Is Nothing) Then
                Me.UpdateHtmlContentOperationCompleted = AddressOf Me.OnUpdateHtmlContentOperationCompleted
            End If
            ' Passing the name UpdateHtmlContent makes the QuestionContent parameter type of the
            ' synchronous signature govern how questionEnt is written.
            Me.InvokeAsync("UpdateHtmlContent", New Object() {questionEnt, streamID, key}, Me.UpdateHtmlContentOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateHtmlContentOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateHtmlContentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds UpdateHtmlContentCompletedEventArgs from the same four base values that
                ' the other result-bearing callbacks here pass on.
                RaiseEvent UpdateHtmlContentCompleted(Me, New UpdateHtmlContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an Integer from the server. UpdateHTMLQuestion takes the same three arguments in
        ''' the same order under a different action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateQuestion", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateQuestion(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Same three-argument shape as DeleteQuestion and UpdateHTMLQuestion. Only the
            ' operation name here separates an update from a delete of the same QuestionENT.
            Dim results() As Object = Me.Invoke("UpdateQuestion", New Object() {questionEnt, streamID, key})
            ' The server's Integer passes to the caller unchanged. Its meaning is set by the
            ' service, and this method neither checks nor translates it.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdateQuestionAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.UpdateQuestionAsync(questionEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateQuestionAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateQuestionOperationCompleted Is Nothing) Then
                Me.UpdateQuestionOperationCompleted = AddressOf Me.OnUpdateQuestionOperationCompleted
            End If
            ' Must name UpdateQuestion. Naming UpdateHTMLQuestion would still serialize, because
            ' the shapes match, but it would run the other operation.
            Me.InvokeAsync("UpdateQuestion", New Object() {questionEnt, streamID, key}, Me.UpdateQuestionOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateQuestionOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateQuestionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateQuestionCompleted with the Integer reply inside
                ' UpdateQuestionCompletedEventArgs.
                RaiseEvent UpdateQuestionCompleted(Me, New UpdateQuestionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same filter arguments, in the same order, as
        ''' GetAllAddEditQuestionsByGroupID51, minus startRow and endRow. Keep the two lists in step
        ''' so the count and the row pages describe the same set. groupID and groupOwnerID are Long,
        ''' while isIndividual and isDefaultGroup are Integer and travel as numbers, not booleans.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllAddEditQuestionsByGroupID51Count", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllAddEditQuestionsByGroupID51Count(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal isIndividual As Integer, ByVal userTypeID As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal groupOwnerID As Long, ByVal section As Integer, ByVal key As String) As Long
            ' Nine values in signature order. Reusing the same nine variables for the paged call,
            ' then adding startRow and endRow, keeps the count and the pages tied to a single
            ' filter.
            Dim results() As Object = Me.Invoke("GetAllAddEditQuestionsByGroupID51Count", New Object() {questionEnt, streamID, isIndividual, userTypeID, groupID, isDefaultGroup, groupOwnerID, section, key})
            ' The count comes back as Long. It is held as Long here, so it is not narrowed to
            ' Integer before reaching the caller.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub GetAllAddEditQuestionsByGroupID51CountAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal isIndividual As Integer, ByVal userTypeID As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal groupOwnerID As Long, ByVal section As Integer, ByVal key As String)
            ' Forwards with Nothing as userState. If the paged call also runs with Nothing, the
            ' two events can still be told apart, since they are different events.
            Me.GetAllAddEditQuestionsByGroupID51CountAsync(questionEnt, streamID, isIndividual, userTypeID, groupID, isDefaultGroup, groupOwnerID, section, key, Nothing)
        End Sub
        
        Public Overloads Sub GetAllAddEditQuestionsByGroupID51CountAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal isIndividual As Integer, ByVal userTypeID As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal groupOwnerID As Long, ByVal section As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetAllAddEditQuestionsByGroupID51CountOperationCompleted Is Nothing) Then
                Me.GetAllAddEditQuestionsByGroupID51CountOperationCompleted = AddressOf Me.OnGetAllAddEditQuestionsByGroupID51CountOperationCompleted
            End If
            ' Sends the same nine-element array as the blocking Count call, through its own cached
            ' delegate.
            Me.InvokeAsync("GetAllAddEditQuestionsByGroupID51Count", New Object() {questionEnt, streamID, isIndividual, userTypeID, groupID, isDefaultGroup, groupOwnerID, section, key}, Me.GetAllAddEditQuestionsByGroupID51CountOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllAddEditQuestionsByGroupID51CountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllAddEditQuestionsByGroupID51CountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the Count event. The Long result travels inside
                ' GetAllAddEditQuestionsByGroupID51CountCompletedEventArgs.
                RaiseEvent GetAllAddEditQuestionsByGroupID51CountCompleted(Me, New GetAllAddEditQuestionsByGroupID51CountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows are requested with startRow and endRow, both Long, placed after key. The other nine
        ''' arguments must match the ones given to the Count call for the same listing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllAddEditQuestionsByGroupID51", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllAddEditQuestionsByGroupID51(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal isIndividual As Integer, ByVal userTypeID As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal groupOwnerID As Long, ByVal section As Integer, ByVal key As String, ByVal startRow As Long, ByVal endRow As Long) As System.Data.DataTable
            ' Eleven positional arguments. Five are Integers and two are Longs, so a swap among
            ' same-typed values still compiles and sends a different filter.
            Dim results() As Object = Me.Invoke("GetAllAddEditQuestionsByGroupID51", New Object() {questionEnt, streamID, isIndividual, userTypeID, groupID, isDefaultGroup, groupOwnerID, section, key, startRow, endRow})
            ' The row range chosen by startRow and endRow is applied by the server. This method
            ' returns whatever DataTable comes back and does not check its row count against the
            ' range.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllAddEditQuestionsByGroupID51Async(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal isIndividual As Integer, ByVal userTypeID As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal groupOwnerID As Long, ByVal section As Integer, ByVal key As String, ByVal startRow As Long, ByVal endRow As Long)
            ' Forwards all eleven values, with Nothing as userState.
            Me.GetAllAddEditQuestionsByGroupID51Async(questionEnt, streamID, isIndividual, userTypeID, groupID, isDefaultGroup, groupOwnerID, section, key, startRow, endRow, Nothing)
        End Sub
        
        Public Overloads Sub GetAllAddEditQuestionsByGroupID51Async(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal isIndividual As Integer, ByVal userTypeID As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal groupOwnerID As Long, ByVal section As Integer, ByVal key As String, ByVal startRow As Long, ByVal endRow As Long, ByVal userState As Object)
            If (Me.GetAllAddEditQuestionsByGroupID51OperationCompleted Is Nothing) Then
                Me.GetAllAddEditQuestionsByGroupID51OperationCompleted = AddressOf Me.OnGetAllAddEditQuestionsByGroupID51OperationCompleted
            End If
            ' Eleven positional values. Keep this array identical in order to the one in the
            ' blocking method, or the two entry points would send different filters for the same
            ' arguments.
            Me.InvokeAsync("GetAllAddEditQuestionsByGroupID51", New Object() {questionEnt, streamID, isIndividual, userTypeID, groupID, isDefaultGroup, groupOwnerID, section, key, startRow, endRow}, Me.GetAllAddEditQuestionsByGroupID51OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllAddEditQuestionsByGroupID51OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllAddEditQuestionsByGroupID51CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the paged listing's event, not the Count event.
                RaiseEvent GetAllAddEditQuestionsByGroupID51Completed(Me, New GetAllAddEditQuestionsByGroupID51CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only streamID and key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetMarksList", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMarksList(ByVal streamID As Integer, ByVal key As String) As System.Data.DataTable
            ' Only streamID and key go into the request body. No user, group or section values
            ' travel with this call.
            Dim results() As Object = Me.Invoke("GetMarksList", New Object() {streamID, key})
            ' Reference cast to DataTable. A Nothing result passes through as Nothing.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetMarksListAsync(ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.GetMarksListAsync(streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub GetMarksListAsync(ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetMarksListOperationCompleted Is Nothing) Then
                Me.GetMarksListOperationCompleted = AddressOf Me.OnGetMarksListOperationCompleted
            End If
            ' Two-element array in the order of the synchronous signature, streamID then key.
            Me.InvokeAsync("GetMarksList", New Object() {streamID, key}, Me.GetMarksListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMarksListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMarksListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetMarksListCompleted for the finished call.
                RaiseEvent GetMarksListCompleted(Me, New GetMarksListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments and order as UpdateQuestion, under its own SOAP action. Returns an
        ''' Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateHTMLQuestion", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateHTMLQuestion(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Sends exactly what UpdateQuestion sends. Only this name and the SOAP action
            ' attribute differ.
            Dim results() As Object = Me.Invoke("UpdateHTMLQuestion", New Object() {questionEnt, streamID, key})
            ' The Integer reply is passed on without interpretation, just as in UpdateQuestion.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdateHTMLQuestionAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String)
            Me.UpdateHTMLQuestionAsync(questionEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateHTMLQuestionAsync(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateHTMLQuestionOperationCompleted Is Nothing) Then
                Me.UpdateHTMLQuestionOperationCompleted = AddressOf Me.OnUpdateHTMLQuestionOperationCompleted
            End If
            ' The name UpdateHTMLQuestion here selects this operation's attributes, not
            ' UpdateQuestion's.
            Me.InvokeAsync("UpdateHTMLQuestion", New Object() {questionEnt, streamID, key}, Me.UpdateHTMLQuestionOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateHTMLQuestionOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateHTMLQuestionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateHTMLQuestionCompleted. UpdateQuestionCompleted handlers are not
                ' called.
                RaiseEvent UpdateHTMLQuestionCompleted(Me, New UpdateHTMLQuestionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No key argument, unlike most calls here. The parameter spelling QuestionUid, with its
        ''' capitals, is the element name on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/checkExplnInsertOrNot", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function checkExplnInsertOrNot(ByVal QuestionUid As Integer, ByVal section As Integer, ByVal streamID As Integer) As Boolean
            ' Three Integers with no key and no String, so every argument could be swapped with
            ' another and still compile. The order is QuestionUid, section, streamID.
            Dim results() As Object = Me.Invoke("checkExplnInsertOrNot", New Object() {QuestionUid, section, streamID})
            ' As with the other Boolean replies, a Nothing result would convert to False under
            ' VB's CType rather than throw.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub checkExplnInsertOrNotAsync(ByVal QuestionUid As Integer, ByVal section As Integer, ByVal streamID As Integer)
            ' Forwards with Nothing as userState.
            Me.checkExplnInsertOrNotAsync(QuestionUid, section, streamID, Nothing)
        End Sub
        
        Public Overloads Sub checkExplnInsertOrNotAsync(ByVal QuestionUid As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal userState As Object)
            If (Me.checkExplnInsertOrNotOperationCompleted Is Nothing) Then
                Me.checkExplnInsertOrNotOperationCompleted = AddressOf Me.OncheckExplnInsertOrNotOperationCompleted
            End If
            ' Keeps the QuestionUid spelling out of play. Only the synchronous method's parameter
            ' names shape the request, and this array just supplies values by position.
            Me.InvokeAsync("checkExplnInsertOrNot", New Object() {QuestionUid, section, streamID}, Me.checkExplnInsertOrNotOperationCompleted, userState)
        End Sub
        
        Private Sub OncheckExplnInsertOrNotOperationCompleted(ByVal arg As Object)
            If (Not (Me.checkExplnInsertOrNotCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises checkExplnInsertOrNotCompleted with the Boolean reply inside its event
                ' args.
                RaiseEvent checkExplnInsertOrNotCompleted(Me, New checkExplnInsertOrNotCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is named questionEnt but typed QuestionExplainationENT. The element name
        ''' follows the parameter name, not the type. Returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateExplanation", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateExplanation(ByVal questionEnt As QuestionExplainationENT, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Sends the QuestionExplainationENT under the element name questionEnt, followed by
            ' streamID and key.
            Dim results() As Object = Me.Invoke("UpdateExplanation", New Object() {questionEnt, streamID, key})
            ' The Integer reply is returned unchanged.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdateExplanationAsync(ByVal questionEnt As QuestionExplainationENT, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.UpdateExplanationAsync(questionEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateExplanationAsync(ByVal questionEnt As QuestionExplainationENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateExplanationOperationCompleted Is Nothing) Then
                Me.UpdateExplanationOperationCompleted = AddressOf Me.OnUpdateExplanationOperationCompleted
            End If
            ' Named UpdateExplanation, so the synchronous method's QuestionExplainationENT
            ' parameter type drives serialization.
            Me.InvokeAsync("UpdateExplanation", New Object() {questionEnt, streamID, key}, Me.UpdateExplanationOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateExplanationOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateExplanationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateExplanationCompleted for the finished call.
                RaiseEvent UpdateExplanationCompleted(Me, New UpdateExplanationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape as UpdateExplanation, under its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateHTMLExplanation", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateHTMLExplanation(ByVal questionEnt As QuestionExplainationENT, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Same values as UpdateExplanation, under the UpdateHTMLExplanation name.
            Dim results() As Object = Me.Invoke("UpdateHTMLExplanation", New Object() {questionEnt, streamID, key})
            ' Returns the server's Integer unchanged.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdateHTMLExplanationAsync(ByVal questionEnt As QuestionExplainationENT, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.UpdateHTMLExplanationAsync(questionEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateHTMLExplanationAsync(ByVal questionEnt As QuestionExplainationENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateHTMLExplanationOperationCompleted Is Nothing) Then
                Me.UpdateHTMLExplanationOperationCompleted = AddressOf Me.OnUpdateHTMLExplanationOperationCompleted
            End If
            ' Uses its own cached delegate, separate from UpdateExplanation's.
            Me.InvokeAsync("UpdateHTMLExplanation", New Object() {questionEnt, streamID, key}, Me.UpdateHTMLExplanationOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateHTMLExplanationOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateHTMLExplanationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateHTMLExplanationCompleted only.
                RaiseEvent UpdateHTMLExplanationCompleted(Me, New UpdateHTMLExplanationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Nine positional arguments. summary and htmlSummary are both Strings, so swapping them
        ''' compiles and sends the wrong text to each element. counter, isIndividual, section and
        ''' streamID are all Integers, with the same risk.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertUpdateSummaryV2", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertUpdateSummaryV2(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal summary As String, ByVal htmlSummary As String, ByVal counter As Integer, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Array order subjectID, topicID, summary, htmlSummary, counter, isIndividual,
            ' section, streamID, key. Only key and the two text values are Strings, so a slip
            ' among the six Integers goes unnoticed by the compiler.
            Dim results() As Object = Me.Invoke("InsertUpdateSummaryV2", New Object() {subjectID, topicID, summary, htmlSummary, counter, isIndividual, section, streamID, key})
            ' Returns the server's Integer. Whether it reports an insert or an update is up to the
            ' service.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertUpdateSummaryV2Async(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal summary As String, ByVal htmlSummary As String, ByVal counter As Integer, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards all nine values with Nothing as userState.
            Me.InsertUpdateSummaryV2Async(subjectID, topicID, summary, htmlSummary, counter, isIndividual, section, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub InsertUpdateSummaryV2Async(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal summary As String, ByVal htmlSummary As String, ByVal counter As Integer, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.InsertUpdateSummaryV2OperationCompleted Is Nothing) Then
                Me.InsertUpdateSummaryV2OperationCompleted = AddressOf Me.OnInsertUpdateSummaryV2OperationCompleted
            End If
            ' Repeats the nine-value order of the blocking method. Any change to one array needs
            ' the same change to the other.
            Me.InvokeAsync("InsertUpdateSummaryV2", New Object() {subjectID, topicID, summary, htmlSummary, counter, isIndividual, section, streamID, key}, Me.InsertUpdateSummaryV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUpdateSummaryV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertUpdateSummaryV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertUpdateSummaryV2Completed for the finished call.
                RaiseEvent InsertUpdateSummaryV2Completed(Me, New InsertUpdateSummaryV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' collegeID is Integer and userID is Long. isIndividual is an Integer flag. Returns a
        ''' DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetSummaryByID51", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSummaryByID51(ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal subjectID As Integer, ByVal topicID As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As System.Data.DataTable
            ' Order collegeID, userID, isIndividual, subjectID, topicID, section, streamID, key.
            ' userID is the only Long, so an Integer placed in its slot widens silently.
            Dim results() As Object = Me.Invoke("GetSummaryByID51", New Object() {collegeID, userID, isIndividual, subjectID, topicID, section, streamID, key})
            ' Reference cast to DataTable. A Nothing result stays Nothing.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetSummaryByID51Async(ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal subjectID As Integer, ByVal topicID As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.GetSummaryByID51Async(collegeID, userID, isIndividual, subjectID, topicID, section, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub GetSummaryByID51Async(ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal subjectID As Integer, ByVal topicID As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetSummaryByID51OperationCompleted Is Nothing) Then
                Me.GetSummaryByID51OperationCompleted = AddressOf Me.OnGetSummaryByID51OperationCompleted
            End If
            ' Same eight-value array as the blocking method.
            Me.InvokeAsync("GetSummaryByID51", New Object() {collegeID, userID, isIndividual, subjectID, topicID, section, streamID, key}, Me.GetSummaryByID51OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSummaryByID51OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSummaryByID51CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetSummaryByID51Completed.
                RaiseEvent GetSummaryByID51Completed(Me, New GetSummaryByID51CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no htmlSummary, counter or section, unlike InsertUpdateSummaryV2. Returns an
        ''' Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateSummary", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSummary(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal summary As String, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Six values: subjectID, topicID, summary, isIndividual, streamID, key. summary is the
            ' only text sent, with no HTML counterpart.
            Dim results() As Object = Me.Invoke("UpdateSummary", New Object() {subjectID, topicID, summary, isIndividual, streamID, key})
            ' The Integer reply is returned unchanged.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdateSummaryAsync(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal summary As String, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.UpdateSummaryAsync(subjectID, topicID, summary, isIndividual, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateSummaryAsync(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal summary As String, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateSummaryOperationCompleted Is Nothing) Then
                Me.UpdateSummaryOperationCompleted = AddressOf Me.OnUpdateSummaryOperationCompleted
            End If
            ' Same six-value order as UpdateSummary's signature.
            Me.InvokeAsync("UpdateSummary", New Object() {subjectID, topicID, summary, isIndividual, streamID, key}, Me.UpdateSummaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateSummaryCompleted.
                RaiseEvent UpdateSummaryCompleted(Me, New UpdateSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole qlist array goes out in one request as repeated QuestionENT elements inside a
        ''' qlist element, so the message grows with the number of questions. section comes before
        ''' streamID here, and userTypeID comes last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertQuestions", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertQuestions(ByVal qlist() As QuestionENT, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer) As System.Data.DataTable
            ' The whole qlist array is serialized into this one request before anything is sent. A
            ' large array means a large message and one round trip that succeeds or fails as a
            ' unit.
            Dim results() As Object = Me.Invoke("InsertQuestions", New Object() {qlist, section, streamID, key, userTypeID})
            ' One DataTable comes back for the whole batch. Nothing here ties its rows to
            ' positions in qlist.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub InsertQuestionsAsync(ByVal qlist() As QuestionENT, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer)
            ' Forwards with Nothing as userState.
            Me.InsertQuestionsAsync(qlist, section, streamID, key, userTypeID, Nothing)
        End Sub
        
        Public Overloads Sub InsertQuestionsAsync(ByVal qlist() As QuestionENT, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer, ByVal userState As Object)
            If (Me.InsertQuestionsOperationCompleted Is Nothing) Then
                Me.InsertQuestionsOperationCompleted = AddressOf Me.OnInsertQuestionsOperationCompleted
            End If
            ' qlist goes into the array as a single element. The serializer expands it into the
            ' repeated child elements.
            Me.InvokeAsync("InsertQuestions", New Object() {qlist, section, streamID, key, userTypeID}, Me.InsertQuestionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertQuestionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertQuestionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertQuestionsCompleted once for the whole batch.
                RaiseEvent InsertQuestionsCompleted(Me, New InsertQuestionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument order is collegeID, subjectID, userID, isIndividual, groupID, isDefaultGroup,
        ''' section, streamID, key. This differs from the subject lookups, which start with groupID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllTopicsBySubjectAndGroupID51", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllTopicsBySubjectAndGroupID51(ByVal collegeID As Integer, ByVal subjectID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As System.Data.DataTable
            ' Nine values led by collegeID, not groupID. A list copied from
            ' GetAllSubjectsByGroupID51 compiles only where the types happen to match, and sends
            ' the values under the wrong elements.
            Dim results() As Object = Me.Invoke("GetAllTopicsBySubjectAndGroupID51", New Object() {collegeID, subjectID, userID, isIndividual, groupID, isDefaultGroup, section, streamID, key})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllTopicsBySubjectAndGroupID51Async(ByVal collegeID As Integer, ByVal subjectID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.GetAllTopicsBySubjectAndGroupID51Async(collegeID, subjectID, userID, isIndividual, groupID, isDefaultGroup, section, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub GetAllTopicsBySubjectAndGroupID51Async(ByVal collegeID As Integer, ByVal subjectID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetAllTopicsBySubjectAndGroupID51OperationCompleted Is Nothing) Then
                Me.GetAllTopicsBySubjectAndGroupID51OperationCompleted = AddressOf Me.OnGetAllTopicsBySubjectAndGroupID51OperationCompleted
            End If
            ' Same nine-value order as the blocking method.
            Me.InvokeAsync("GetAllTopicsBySubjectAndGroupID51", New Object() {collegeID, subjectID, userID, isIndividual, groupID, isDefaultGroup, section, streamID, key}, Me.GetAllTopicsBySubjectAndGroupID51OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllTopicsBySubjectAndGroupID51OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllTopicsBySubjectAndGroupID51CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllTopicsBySubjectAndGroupID51Completed.
                RaiseEvent GetAllTopicsBySubjectAndGroupID51Completed(Me, New GetAllTopicsBySubjectAndGroupID51CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list and order as GetAllVelriNixSubjects. The two differ only in SOAP
        ''' action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllSubjectsByGroupID51", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllSubjectsByGroupID51(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As System.Data.DataTable
            ' Order groupID, isDefaultGroup, collegeID, userID, isIndividual, section, streamID,
            ' key. groupID and userID are the two Longs.
            Dim results() As Object = Me.Invoke("GetAllSubjectsByGroupID51", New Object() {groupID, isDefaultGroup, collegeID, userID, isIndividual, section, streamID, key})
            ' Reference cast to DataTable. A Nothing result stays Nothing.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllSubjectsByGroupID51Async(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.GetAllSubjectsByGroupID51Async(groupID, isDefaultGroup, collegeID, userID, isIndividual, section, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub GetAllSubjectsByGroupID51Async(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetAllSubjectsByGroupID51OperationCompleted Is Nothing) Then
                Me.GetAllSubjectsByGroupID51OperationCompleted = AddressOf Me.OnGetAllSubjectsByGroupID51OperationCompleted
            End If
            ' Same eight-value array as the blocking method, under the GetAllSubjectsByGroupID51
            ' name.
            Me.InvokeAsync("GetAllSubjectsByGroupID51", New Object() {groupID, isDefaultGroup, collegeID, userID, isIndividual, section, streamID, key}, Me.GetAllSubjectsByGroupID51OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllSubjectsByGroupID51OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllSubjectsByGroupID51CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllSubjectsByGroupID51Completed, not GetAllVelriNixSubjectsCompleted.
                RaiseEvent GetAllSubjectsByGroupID51Completed(Me, New GetAllSubjectsByGroupID51CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a SubjectENT and returns an Integer. UpdateSubject uses the same shape under its
        ''' own action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertSubject", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertSubject(ByVal subjectEnt As SubjectENT, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Sends the SubjectENT under the element name subjectEnt, followed by streamID and
            ' key.
            Dim results() As Object = Me.Invoke("InsertSubject", New Object() {subjectEnt, streamID, key})
            ' The Integer reply is returned unchanged.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertSubjectAsync(ByVal subjectEnt As SubjectENT, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.InsertSubjectAsync(subjectEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub InsertSubjectAsync(ByVal subjectEnt As SubjectENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.InsertSubjectOperationCompleted Is Nothing) Then
                Me.InsertSubjectOperationCompleted = AddressOf Me.OnInsertSubjectOperationCompleted
            End If
            ' Named InsertSubject. Naming UpdateSubject here would run the other operation with
            ' identical values.
            Me.InvokeAsync("InsertSubject", New Object() {subjectEnt, streamID, key}, Me.InsertSubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertSubjectCompleted.
                RaiseEvent InsertSubjectCompleted(Me, New InsertSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape as InsertSubject. The subject is passed as a SubjectENT, and the
        ''' Integer reply goes back to the caller unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateSubject", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSubject(ByVal subjectEnt As SubjectENT, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Three values: subjectEnt, streamID, key.
            Dim results() As Object = Me.Invoke("UpdateSubject", New Object() {subjectEnt, streamID, key})
            ' Returns the server's Integer unchanged.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdateSubjectAsync(ByVal subjectEnt As SubjectENT, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.UpdateSubjectAsync(subjectEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateSubjectAsync(ByVal subjectEnt As SubjectENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateSubjectOperationCompleted Is Nothing) Then
                Me.UpdateSubjectOperationCompleted = AddressOf Me.OnUpdateSubjectOperationCompleted
            End If
            ' Uses UpdateSubject's own cached delegate.
            Me.InvokeAsync("UpdateSubject", New Object() {subjectEnt, streamID, key}, Me.UpdateSubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateSubjectCompleted.
                RaiseEvent UpdateSubjectCompleted(Me, New UpdateSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The subject is identified by subjectID, not by an entity. groupID is Integer here, while
        ''' the group lookups take Long, so a group id above 2,147,483,647 does not fit. The
        ''' lower-case t in usertypeID is the element name on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/DeleteSubject", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSubject(ByVal subjectID As Integer, ByVal streamID As Integer, ByVal section As Integer, ByVal userID As Long, ByVal groupID As Integer, ByVal usertypeID As Integer, ByVal key As String) As Integer
            ' Order is subjectID, streamID, section, userID, groupID, usertypeID, key. Several are
            ' Integers, so a positional slip still compiles.
            Dim results() As Object = Me.Invoke("DeleteSubject", New Object() {subjectID, streamID, section, userID, groupID, usertypeID, key})
            ' The Integer reply is returned unchanged.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub DeleteSubjectAsync(ByVal subjectID As Integer, ByVal streamID As Integer, ByVal section As Integer, ByVal userID As Long, ByVal groupID As Integer, ByVal usertypeID As Integer, ByVal key As String)
            ' Forwards all seven values with Nothing as userState.
            Me.DeleteSubjectAsync(subjectID, streamID, section, userID, groupID, usertypeID, key, Nothing)
        End Sub
        
        Public Overloads Sub DeleteSubjectAsync(ByVal subjectID As Integer, ByVal streamID As Integer, ByVal section As Integer, ByVal userID As Long, ByVal groupID As Integer, ByVal usertypeID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.DeleteSubjectOperationCompleted Is Nothing) Then
                Me.DeleteSubjectOperationCompleted = AddressOf Me.OnDeleteSubjectOperationCompleted
            End If
            ' Same seven-value order as the blocking method, with groupID as an Integer.
            Me.InvokeAsync("DeleteSubject", New Object() {subjectID, streamID, section, userID, groupID, usertypeID, key}, Me.DeleteSubjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSubjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSubjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DeleteSubjectCompleted.
                RaiseEvent DeleteSubjectCompleted(Me, New DeleteSubjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Arguments match GetAllSubjectsByGroupID51 one for one. Returns a DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllVelriNixSubjects", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllVelriNixSubjects(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As System.Data.DataTable
            ' Same eight values in the same order as GetAllSubjectsByGroupID51. Only the operation
            ' name differs.
            Dim results() As Object = Me.Invoke("GetAllVelriNixSubjects", New Object() {groupID, isDefaultGroup, collegeID, userID, isIndividual, section, streamID, key})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllVelriNixSubjectsAsync(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.GetAllVelriNixSubjectsAsync(groupID, isDefaultGroup, collegeID, userID, isIndividual, section, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub GetAllVelriNixSubjectsAsync(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetAllVelriNixSubjectsOperationCompleted Is Nothing) Then
                Me.GetAllVelriNixSubjectsOperationCompleted = AddressOf Me.OnGetAllVelriNixSubjectsOperationCompleted
            End If
            ' Named GetAllVelriNixSubjects. A mistaken sibling name here would still send valid
            ' XML for the other operation.
            Me.InvokeAsync("GetAllVelriNixSubjects", New Object() {groupID, isDefaultGroup, collegeID, userID, isIndividual, section, streamID, key}, Me.GetAllVelriNixSubjectsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllVelriNixSubjectsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllVelriNixSubjectsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllVelriNixSubjectsCompleted.
                RaiseEvent GetAllVelriNixSubjectsCompleted(Me, New GetAllVelriNixSubjectsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary attribute sends byteData as base64 text, which is about four characters
        ''' for every three bytes. A 3,000,000-byte file becomes about 4,000,000 characters in the
        ''' request. The whole file is held in memory and sent in one message. Returns a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertFileInfo", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertFileInfo(ByVal NewFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal byteData() As Byte, ByVal OriginalFileName As String, ByVal userID As Long, ByVal collegeID As Integer, ByVal streamID As Integer, ByVal groupID As Integer, ByVal key As String) As Long
            ' NewFileName and OriginalFileName are both Strings, in first and third place.
            ' Swapping them compiles. groupID is Integer here.
            Dim results() As Object = Me.Invoke("InsertFileInfo", New Object() {NewFileName, byteData, OriginalFileName, userID, collegeID, streamID, groupID, key})
            ' The Long reply is returned unchanged.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' The Async overloads have no base64Binary attribute, but they pass the name
        ''' InsertFileInfo, so the attribute on the synchronous method still governs the encoding.
        ''' </summary>
        Public Overloads Sub InsertFileInfoAsync(ByVal NewFileName As String, ByVal byteData() As Byte, ByVal OriginalFileName As String, ByVal userID As Long, ByVal collegeID As Integer, ByVal streamID As Integer, ByVal groupID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState. The byte array is passed by reference, so
            ' changing it before the request is serialized would change what is sent.
            Me.InsertFileInfoAsync(NewFileName, byteData, OriginalFileName, userID, collegeID, streamID, groupID, key, Nothing)
        End Sub
        
        Public Overloads Sub InsertFileInfoAsync(ByVal NewFileName As String, ByVal byteData() As Byte, ByVal OriginalFileName As String, ByVal userID As Long, ByVal collegeID As Integer, ByVal streamID As Integer, ByVal groupID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.InsertFileInfoOperationCompleted Is Nothing) Then
                Me.InsertFileInfoOperationCompleted = AddressOf Me.OnInsertFileInfoOperationCompleted
            End If
            ' byteData goes into the array as one element. Serialization to base64 follows the
            ' attribute on the synchronous parameter.
            Me.InvokeAsync("InsertFileInfo", New Object() {NewFileName, byteData, OriginalFileName, userID, collegeID, streamID, groupID, key}, Me.InsertFileInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertFileInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertFileInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertFileInfoCompleted with the Long reply in its event args.
                RaiseEvent InsertFileInfoCompleted(Me, New InsertFileInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no return value, so Invoke's result is ignored. The image bytes travel as base64
        ''' text, just as in InsertFileInfo. No key argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UploadImage", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UploadImage(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal f() As Byte, ByVal fileName As String)
            ' The return array of Invoke is discarded. Errors still surface as exceptions from
            ' this call.
            Me.Invoke("UploadImage", New Object() {f, fileName})
        End Sub
        
        Public Overloads Sub UploadImageAsync(ByVal f() As Byte, ByVal fileName As String)
            ' Forwards with Nothing as userState.
            Me.UploadImageAsync(f, fileName, Nothing)
        End Sub
        
        Public Overloads Sub UploadImageAsync(ByVal f() As Byte, ByVal fileName As String, ByVal userState As Object)
            If (Me.UploadImageOperationCompleted Is Nothing) Then
                Me.UploadImageOperationCompleted = AddressOf Me.OnUploadImageOperationCompleted
            End If
            ' Named UploadImage, so the base64Binary attribute on the synchronous parameter
            ' governs how the byte array is written.
            Me.InvokeAsync("UploadImage", New Object() {f, fileName}, Me.UploadImageOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadImageCompletedEvent) Is Nothing) Then
                ' The cast is kept even though Results is not used. Only Error, Cancelled and
                ' UserState are read from it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses plain AsyncCompletedEventArgs because the operation returns nothing.
                ' Handlers get only Error, Cancelled and UserState.
                RaiseEvent UploadImageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' usages is sent as a single String. Its format is whatever the caller builds. Returns a
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateUsage", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUsage(ByVal usages As String, ByVal collegeID As Integer, ByVal userID As Long, ByVal userTypeID As Integer, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String) As Boolean
            ' Order usages, collegeID, userID, userTypeID, isIndividual, streamID, key. usages is
            ' sent exactly as the caller built it.
            Dim results() As Object = Me.Invoke("UpdateUsage", New Object() {usages, collegeID, userID, userTypeID, isIndividual, streamID, key})
            ' A Nothing result would read as False under VB's CType, the same as a false reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateUsageAsync(ByVal usages As String, ByVal collegeID As Integer, ByVal userID As Long, ByVal userTypeID As Integer, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.UpdateUsageAsync(usages, collegeID, userID, userTypeID, isIndividual, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateUsageAsync(ByVal usages As String, ByVal collegeID As Integer, ByVal userID As Long, ByVal userTypeID As Integer, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateUsageOperationCompleted Is Nothing) Then
                Me.UpdateUsageOperationCompleted = AddressOf Me.OnUpdateUsageOperationCompleted
            End If
            ' Same seven-value array as the blocking method.
            Me.InvokeAsync("UpdateUsage", New Object() {usages, collegeID, userID, userTypeID, isIndividual, streamID, key}, Me.UpdateUsageOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUsageOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUsageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateUsageCompleted with the Boolean reply.
                RaiseEvent UpdateUsageCompleted(Me, New UpdateUsageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one Integer and no key. The element name is CollegeRegistrationID, with capitals.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllStreamUnderCollegeRegisteredByID", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllStreamUnderCollegeRegisteredByID(ByVal CollegeRegistrationID As Integer) As System.Data.DataTable
            ' A one-element array. The single Integer is the whole request body.
            Dim results() As Object = Me.Invoke("GetAllStreamUnderCollegeRegisteredByID", New Object() {CollegeRegistrationID})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllStreamUnderCollegeRegisteredByIDAsync(ByVal CollegeRegistrationID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetAllStreamUnderCollegeRegisteredByIDAsync(CollegeRegistrationID, Nothing)
        End Sub
        
        Public Overloads Sub GetAllStreamUnderCollegeRegisteredByIDAsync(ByVal CollegeRegistrationID As Integer, ByVal userState As Object)
            If (Me.GetAllStreamUnderCollegeRegisteredByIDOperationCompleted Is Nothing) Then
                Me.GetAllStreamUnderCollegeRegisteredByIDOperationCompleted = AddressOf Me.OnGetAllStreamUnderCollegeRegisteredByIDOperationCompleted
            End If
            ' One-element array, as in the blocking method.
            Me.InvokeAsync("GetAllStreamUnderCollegeRegisteredByID", New Object() {CollegeRegistrationID}, Me.GetAllStreamUnderCollegeRegisteredByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllStreamUnderCollegeRegisteredByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllStreamUnderCollegeRegisteredByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllStreamUnderCollegeRegisteredByIDCompleted.
                RaiseEvent GetAllStreamUnderCollegeRegisteredByIDCompleted(Me, New GetAllStreamUnderCollegeRegisteredByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments. Returns a DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllState51", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllState51() As System.Data.DataTable
            ' New Object(-1) {} is a zero-length array, because the upper bound of -1 leaves no
            ' elements. The request carries only the empty wrapper element.
            Dim results() As Object = Me.Invoke("GetAllState51", New Object(-1) {})
            ' Reference cast to DataTable. A Nothing result stays Nothing.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllState51Async()
            ' Forwards with Nothing as userState.
            Me.GetAllState51Async(Nothing)
        End Sub
        
        Public Overloads Sub GetAllState51Async(ByVal userState As Object)
            If (Me.GetAllState51OperationCompleted Is Nothing) Then
                Me.GetAllState51OperationCompleted = AddressOf Me.OnGetAllState51OperationCompleted
            End If
            ' The same zero-length array as the blocking call, which matches a synchronous
            ' signature with no parameters.
            Me.InvokeAsync("GetAllState51", New Object(-1) {}, Me.GetAllState51OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllState51OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllState51CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllState51Completed.
                RaiseEvent GetAllState51Completed(Me, New GetAllState51CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single Integer stateID and no key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllCityByStateIDs", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllCityByStateIDs(ByVal stateID As Integer) As System.Data.DataTable
            ' A single Integer stateID is the entire request.
            Dim results() As Object = Me.Invoke("GetAllCityByStateIDs", New Object() {stateID})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllCityByStateIDsAsync(ByVal stateID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetAllCityByStateIDsAsync(stateID, Nothing)
        End Sub
        
        Public Overloads Sub GetAllCityByStateIDsAsync(ByVal stateID As Integer, ByVal userState As Object)
            If (Me.GetAllCityByStateIDsOperationCompleted Is Nothing) Then
                Me.GetAllCityByStateIDsOperationCompleted = AddressOf Me.OnGetAllCityByStateIDsOperationCompleted
            End If
            ' One-element array, as in the blocking method.
            Me.InvokeAsync("GetAllCityByStateIDs", New Object() {stateID}, Me.GetAllCityByStateIDsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllCityByStateIDsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllCityByStateIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllCityByStateIDsCompleted.
                RaiseEvent GetAllCityByStateIDsCompleted(Me, New GetAllCityByStateIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments. The server's time comes back as a Date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetUniversalDateTime", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUniversalDateTime() As Date
            ' Zero-length array, so only the empty wrapper element is sent. Whether the returned
            ' Date carries a UTC kind depends on the zone marker in the reply; this method adds no
            ' conversion.
            Dim results() As Object = Me.Invoke("GetUniversalDateTime", New Object(-1) {})
            ' Date is a value type, so this cast cannot yield Nothing.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub GetUniversalDateTimeAsync()
            ' Forwards with Nothing as userState.
            Me.GetUniversalDateTimeAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetUniversalDateTimeAsync(ByVal userState As Object)
            If (Me.GetUniversalDateTimeOperationCompleted Is Nothing) Then
                Me.GetUniversalDateTimeOperationCompleted = AddressOf Me.OnGetUniversalDateTimeOperationCompleted
            End If
            ' Zero-length array, matching the parameterless synchronous method.
            Me.InvokeAsync("GetUniversalDateTime", New Object(-1) {}, Me.GetUniversalDateTimeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUniversalDateTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUniversalDateTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetUniversalDateTimeCompleted with the Date reply.
                RaiseEvent GetUniversalDateTimeCompleted(Me, New GetUniversalDateTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' section comes before isIndividual here, the reverse of the other group lookups. Both are
        ''' Integer, so copying an argument list from a sibling call compiles and sends the two
        ''' values swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllTopicsByGroupID51", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllTopicsByGroupID51(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal section As Integer, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String) As System.Data.DataTable
            ' Eight values with section fifth and isIndividual sixth. The array mirrors that
            ' signature exactly, so the swap relative to the sibling calls is carried through to
            ' the request.
            Dim results() As Object = Me.Invoke("GetAllTopicsByGroupID51", New Object() {groupID, isDefaultGroup, collegeID, userID, section, isIndividual, streamID, key})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllTopicsByGroupID51Async(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal section As Integer, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState, keeping section before isIndividual.
            Me.GetAllTopicsByGroupID51Async(groupID, isDefaultGroup, collegeID, userID, section, isIndividual, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub GetAllTopicsByGroupID51Async(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal section As Integer, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetAllTopicsByGroupID51OperationCompleted Is Nothing) Then
                Me.GetAllTopicsByGroupID51OperationCompleted = AddressOf Me.OnGetAllTopicsByGroupID51OperationCompleted
            End If
            ' Same eight-value order as the blocking method, section before isIndividual.
            Me.InvokeAsync("GetAllTopicsByGroupID51", New Object() {groupID, isDefaultGroup, collegeID, userID, section, isIndividual, streamID, key}, Me.GetAllTopicsByGroupID51OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllTopicsByGroupID51OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllTopicsByGroupID51CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllTopicsByGroupID51Completed.
                RaiseEvent GetAllTopicsByGroupID51Completed(Me, New GetAllTopicsByGroupID51CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a TopicENT and returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/UpdateTopic", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateTopic(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Sends the TopicENT under the element name topicEnt, with streamID and key.
            Dim results() As Object = Me.Invoke("UpdateTopic", New Object() {topicEnt, streamID, key})
            ' The Integer reply is returned unchanged.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdateTopicAsync(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.UpdateTopicAsync(topicEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub UpdateTopicAsync(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.UpdateTopicOperationCompleted Is Nothing) Then
                Me.UpdateTopicOperationCompleted = AddressOf Me.OnUpdateTopicOperationCompleted
            End If
            ' Same three-value array as the blocking method. InsertTopic and DeleteTopic take the
            ' same shape, so only the name here decides the operation.
            Me.InvokeAsync("UpdateTopic", New Object() {topicEnt, streamID, key}, Me.UpdateTopicOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateTopicOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateTopicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateTopicCompleted.
                RaiseEvent UpdateTopicCompleted(Me, New UpdateTopicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike DeleteTopic, this call also takes section, placed between streamID and key.
        ''' Returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/DeleteTopic51", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTopic51(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal section As Integer, ByVal key As String) As Boolean
            ' Order topicEnt, streamID, section, key. section and streamID are both Integers, so
            ' swapping them compiles.
            Dim results() As Object = Me.Invoke("DeleteTopic51", New Object() {topicEnt, streamID, section, key})
            ' A Nothing result would read as False under VB's CType.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteTopic51Async(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal section As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.DeleteTopic51Async(topicEnt, streamID, section, key, Nothing)
        End Sub
        
        Public Overloads Sub DeleteTopic51Async(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal section As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.DeleteTopic51OperationCompleted Is Nothing) Then
                Me.DeleteTopic51OperationCompleted = AddressOf Me.OnDeleteTopic51OperationCompleted
            End If
            ' Four-value array, with section in third place.
            Me.InvokeAsync("DeleteTopic51", New Object() {topicEnt, streamID, section, key}, Me.DeleteTopic51OperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteTopic51OperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteTopic51CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DeleteTopic51Completed.
                RaiseEvent DeleteTopic51Completed(Me, New DeleteTopic51CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a TopicENT and returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertTopic", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertTopic(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String) As Integer
            ' Three values: topicEnt, streamID, key.
            Dim results() As Object = Me.Invoke("InsertTopic", New Object() {topicEnt, streamID, key})
            ' Returns the server's Integer unchanged.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertTopicAsync(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.InsertTopicAsync(topicEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub InsertTopicAsync(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.InsertTopicOperationCompleted Is Nothing) Then
                Me.InsertTopicOperationCompleted = AddressOf Me.OnInsertTopicOperationCompleted
            End If
            ' Named InsertTopic. UpdateTopic and DeleteTopic take the same shape, so a wrong name
            ' would still send valid XML.
            Me.InvokeAsync("InsertTopic", New Object() {topicEnt, streamID, key}, Me.InsertTopicOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertTopicOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertTopicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertTopicCompleted.
                RaiseEvent InsertTopicCompleted(Me, New InsertTopicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No section argument, unlike DeleteTopic51. Returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/DeleteTopic", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTopic(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String) As Boolean
            ' Three values, without the section that DeleteTopic51 takes.
            Dim results() As Object = Me.Invoke("DeleteTopic", New Object() {topicEnt, streamID, key})
            ' A Nothing result would read as False under VB's CType.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteTopicAsync(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.DeleteTopicAsync(topicEnt, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub DeleteTopicAsync(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.DeleteTopicOperationCompleted Is Nothing) Then
                Me.DeleteTopicOperationCompleted = AddressOf Me.OnDeleteTopicOperationCompleted
            End If
            ' Three-value array under the DeleteTopic name.
            Me.InvokeAsync("DeleteTopic", New Object() {topicEnt, streamID, key}, Me.DeleteTopicOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteTopicOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteTopicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DeleteTopicCompleted, not DeleteTopic51Completed.
                RaiseEvent DeleteTopicCompleted(Me, New DeleteTopicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' key comes third, before userID and isIndividual, unlike the calls that end with key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllTopicsByCollegeID", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllTopicsByCollegeID(ByVal collegeID As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userID As Long, ByVal isIndividual As Integer) As System.Data.DataTable
            ' Five values: collegeID, streamID, key, userID, isIndividual. A call that copies the
            ' usual key-last pattern would compile only if the types lined up.
            Dim results() As Object = Me.Invoke("GetAllTopicsByCollegeID", New Object() {collegeID, streamID, key, userID, isIndividual})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllTopicsByCollegeIDAsync(ByVal collegeID As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userID As Long, ByVal isIndividual As Integer)
            ' Forwards with Nothing as userState.
            Me.GetAllTopicsByCollegeIDAsync(collegeID, streamID, key, userID, isIndividual, Nothing)
        End Sub
        
        Public Overloads Sub GetAllTopicsByCollegeIDAsync(ByVal collegeID As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userID As Long, ByVal isIndividual As Integer, ByVal userState As Object)
            If (Me.GetAllTopicsByCollegeIDOperationCompleted Is Nothing) Then
                Me.GetAllTopicsByCollegeIDOperationCompleted = AddressOf Me.OnGetAllTopicsByCollegeIDOperationCompleted
            End If
            ' Same five-value order as the blocking method, with key in the middle.
            Me.InvokeAsync("GetAllTopicsByCollegeID", New Object() {collegeID, streamID, key, userID, isIndividual}, Me.GetAllTopicsByCollegeIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllTopicsByCollegeIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllTopicsByCollegeIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllTopicsByCollegeIDCompleted.
                RaiseEvent GetAllTopicsByCollegeIDCompleted(Me, New GetAllTopicsByCollegeIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as GetAllTopicsByGroupID51 except that there is no section argument. The remaining
        ''' order is groupID, isDefaultGroup, collegeID, userID, isIndividual, streamID, key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllTopicsByGroupID", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllTopicsByGroupID(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String) As System.Data.DataTable
            ' Seven values. Copying an argument list from GetAllTopicsByGroupID51 needs section
            ' removed, not just one value dropped from the end.
            Dim results() As Object = Me.Invoke("GetAllTopicsByGroupID", New Object() {groupID, isDefaultGroup, collegeID, userID, isIndividual, streamID, key})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllTopicsByGroupIDAsync(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String)
            ' Forwards with Nothing as userState.
            Me.GetAllTopicsByGroupIDAsync(groupID, isDefaultGroup, collegeID, userID, isIndividual, streamID, key, Nothing)
        End Sub
        
        Public Overloads Sub GetAllTopicsByGroupIDAsync(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String, ByVal userState As Object)
            If (Me.GetAllTopicsByGroupIDOperationCompleted Is Nothing) Then
                Me.GetAllTopicsByGroupIDOperationCompleted = AddressOf Me.OnGetAllTopicsByGroupIDOperationCompleted
            End If
            ' Same seven-value order as the blocking method.
            Me.InvokeAsync("GetAllTopicsByGroupID", New Object() {groupID, isDefaultGroup, collegeID, userID, isIndividual, streamID, key}, Me.GetAllTopicsByGroupIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllTopicsByGroupIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllTopicsByGroupIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllTopicsByGroupIDCompleted.
                RaiseEvent GetAllTopicsByGroupIDCompleted(Me, New GetAllTopicsByGroupIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet, not a DataTable. userName and password are sent as element text in
        ''' the request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetUserDetails7", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserDetails7(ByVal userName As String, ByVal password As String) As System.Data.DataSet
            ' Two Strings, userName then password. Swapping them compiles and sends each under the
            ' other element name.
            Dim results() As Object = Me.Invoke("GetUserDetails7", New Object() {userName, password})
            ' A response with no DataSet element comes back as Nothing here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetUserDetails7Async(ByVal userName As String, ByVal password As String)
            ' Forwards with Nothing as userState.
            Me.GetUserDetails7Async(userName, password, Nothing)
        End Sub
        
        Public Overloads Sub GetUserDetails7Async(ByVal userName As String, ByVal password As String, ByVal userState As Object)
            If (Me.GetUserDetails7OperationCompleted Is Nothing) Then
                Me.GetUserDetails7OperationCompleted = AddressOf Me.OnGetUserDetails7OperationCompleted
            End If
            ' Same two-value array as the blocking method.
            Me.InvokeAsync("GetUserDetails7", New Object() {userName, password}, Me.GetUserDetails7OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserDetails7OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserDetails7CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetUserDetails7Completed with the DataSet reply.
                RaiseEvent GetUserDetails7Completed(Me, New GetUserDetails7CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no key. questionID is Integer. Returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetQuestionForTest", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuestionForTest(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal questionID As Integer, ByVal streamID As Integer) As String
            ' Four Integers in the order subjectID, topicID, questionID, streamID. Any swap among
            ' them compiles.
            Dim results() As Object = Me.Invoke("GetQuestionForTest", New Object() {subjectID, topicID, questionID, streamID})
            ' For a String result, a missing or nil return element comes back as Nothing, not an
            ' empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetQuestionForTestAsync(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal questionID As Integer, ByVal streamID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetQuestionForTestAsync(subjectID, topicID, questionID, streamID, Nothing)
        End Sub
        
        Public Overloads Sub GetQuestionForTestAsync(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal questionID As Integer, ByVal streamID As Integer, ByVal userState As Object)
            If (Me.GetQuestionForTestOperationCompleted Is Nothing) Then
                Me.GetQuestionForTestOperationCompleted = AddressOf Me.OnGetQuestionForTestOperationCompleted
            End If
            ' Same four-value array as the blocking method.
            Me.InvokeAsync("GetQuestionForTest", New Object() {subjectID, topicID, questionID, streamID}, Me.GetQuestionForTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQuestionForTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQuestionForTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetQuestionForTestCompleted with the String reply.
                RaiseEvent GetQuestionForTestCompleted(Me, New GetQuestionForTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' questionUniqueID is Long here but Integer in GetExplanationByID51. No key argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetQuestionByID", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuestionByID(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal questionUniqueID As Long, ByVal section As Integer, ByVal streamID As Integer) As System.Data.DataTable
            ' Order subjectID, topicID, questionUniqueID, section, streamID. An Integer id widens
            ' into questionUniqueID without loss.
            Dim results() As Object = Me.Invoke("GetQuestionByID", New Object() {subjectID, topicID, questionUniqueID, section, streamID})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetQuestionByIDAsync(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal questionUniqueID As Long, ByVal section As Integer, ByVal streamID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetQuestionByIDAsync(subjectID, topicID, questionUniqueID, section, streamID, Nothing)
        End Sub
        
        Public Overloads Sub GetQuestionByIDAsync(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal questionUniqueID As Long, ByVal section As Integer, ByVal streamID As Integer, ByVal userState As Object)
            If (Me.GetQuestionByIDOperationCompleted Is Nothing) Then
                Me.GetQuestionByIDOperationCompleted = AddressOf Me.OnGetQuestionByIDOperationCompleted
            End If
            ' Same five-value array as the blocking method.
            Me.InvokeAsync("GetQuestionByID", New Object() {subjectID, topicID, questionUniqueID, section, streamID}, Me.GetQuestionByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQuestionByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQuestionByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetQuestionByIDCompleted.
                RaiseEvent GetQuestionByIDCompleted(Me, New GetQuestionByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The capitalized parameter names ObjectName, ErrorMessage, UserID, OperationType and
        ''' StreamID are the element names on the wire. No key argument. Returns a Long. This call
        ''' can throw SoapException or WebException itself, so an error path that calls it needs its
        ''' own guard.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertTAAppError", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertTAAppError(ByVal ObjectName As String, ByVal ErrorMessage As String, ByVal UserID As Long, ByVal OperationType As String, ByVal StreamID As Integer) As Long
            ' ObjectName, ErrorMessage and OperationType are all Strings, so any two of them can
            ' be swapped without a compile error.
            Dim results() As Object = Me.Invoke("InsertTAAppError", New Object() {ObjectName, ErrorMessage, UserID, OperationType, StreamID})
            ' The Long reply is returned unchanged.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub InsertTAAppErrorAsync(ByVal ObjectName As String, ByVal ErrorMessage As String, ByVal UserID As Long, ByVal OperationType As String, ByVal StreamID As Integer)
            ' Forwards with Nothing as userState.
            Me.InsertTAAppErrorAsync(ObjectName, ErrorMessage, UserID, OperationType, StreamID, Nothing)
        End Sub
        
        Public Overloads Sub InsertTAAppErrorAsync(ByVal ObjectName As String, ByVal ErrorMessage As String, ByVal UserID As Long, ByVal OperationType As String, ByVal StreamID As Integer, ByVal userState As Object)
            If (Me.InsertTAAppErrorOperationCompleted Is Nothing) Then
                Me.InsertTAAppErrorOperationCompleted = AddressOf Me.OnInsertTAAppErrorOperationCompleted
            End If
            ' The Async path suits error reporting, because a failure lands in the completion's
            ' Error instead of being thrown into the caller's error path.
            Me.InvokeAsync("InsertTAAppError", New Object() {ObjectName, ErrorMessage, UserID, OperationType, StreamID}, Me.InsertTAAppErrorOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertTAAppErrorOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertTAAppErrorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertTAAppErrorCompleted with the Long reply.
                RaiseEvent InsertTAAppErrorCompleted(Me, New InsertTAAppErrorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a QueryResolveENT under the element name QRE and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetEntity", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntity(ByVal QRE As QueryResolveENT) As String
            ' A one-element array holding the QueryResolveENT.
            Dim results() As Object = Me.Invoke("GetEntity", New Object() {QRE})
            ' A Nothing result is returned as Nothing, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetEntityAsync(ByVal QRE As QueryResolveENT)
            ' Forwards with Nothing as userState.
            Me.GetEntityAsync(QRE, Nothing)
        End Sub
        
        Public Overloads Sub GetEntityAsync(ByVal QRE As QueryResolveENT, ByVal userState As Object)
            If (Me.GetEntityOperationCompleted Is Nothing) Then
                Me.GetEntityOperationCompleted = AddressOf Me.OnGetEntityOperationCompleted
            End If
            ' Named GetEntity, so the QRE element name from the synchronous signature applies.
            Me.InvokeAsync("GetEntity", New Object() {QRE}, Me.GetEntityOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntityOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEntityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetEntityCompleted with the String reply.
                RaiseEvent GetEntityCompleted(Me, New GetEntityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only streamID and Section. No user identifier is sent. Section is capitalized on
        ''' the wire. Returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllQuestionDoubtsByUserID", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllQuestionDoubtsByUserID(ByVal streamID As Integer, ByVal Section As Integer) As System.Data.DataSet
            ' Two Integers, streamID then Section. Swapping them compiles.
            Dim results() As Object = Me.Invoke("GetAllQuestionDoubtsByUserID", New Object() {streamID, Section})
            ' A Nothing result stays Nothing after the cast.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAllQuestionDoubtsByUserIDAsync(ByVal streamID As Integer, ByVal Section As Integer)
            ' Forwards with Nothing as userState.
            Me.GetAllQuestionDoubtsByUserIDAsync(streamID, Section, Nothing)
        End Sub
        
        Public Overloads Sub GetAllQuestionDoubtsByUserIDAsync(ByVal streamID As Integer, ByVal Section As Integer, ByVal userState As Object)
            If (Me.GetAllQuestionDoubtsByUserIDOperationCompleted Is Nothing) Then
                Me.GetAllQuestionDoubtsByUserIDOperationCompleted = AddressOf Me.OnGetAllQuestionDoubtsByUserIDOperationCompleted
            End If
            ' Same two-value array as the blocking method.
            Me.InvokeAsync("GetAllQuestionDoubtsByUserID", New Object() {streamID, Section}, Me.GetAllQuestionDoubtsByUserIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllQuestionDoubtsByUserIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllQuestionDoubtsByUserIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllQuestionDoubtsByUserIDCompleted with the DataSet reply.
                RaiseEvent GetAllQuestionDoubtsByUserIDCompleted(Me, New GetAllQuestionDoubtsByUserIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments. Returns a DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/GetAllQuestionDoubtsStatus", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllQuestionDoubtsStatus() As System.Data.DataTable
            ' A zero-length array, so only the empty wrapper element is sent.
            Dim results() As Object = Me.Invoke("GetAllQuestionDoubtsStatus", New Object(-1) {})
            ' Reference cast to DataTable.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetAllQuestionDoubtsStatusAsync()
            ' Forwards with Nothing as userState.
            Me.GetAllQuestionDoubtsStatusAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetAllQuestionDoubtsStatusAsync(ByVal userState As Object)
            If (Me.GetAllQuestionDoubtsStatusOperationCompleted Is Nothing) Then
                Me.GetAllQuestionDoubtsStatusOperationCompleted = AddressOf Me.OnGetAllQuestionDoubtsStatusOperationCompleted
            End If
            ' A zero-length array, as in the blocking method.
            Me.InvokeAsync("GetAllQuestionDoubtsStatus", New Object(-1) {}, Me.GetAllQuestionDoubtsStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllQuestionDoubtsStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllQuestionDoubtsStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllQuestionDoubtsStatusCompleted.
                RaiseEvent GetAllQuestionDoubtsStatusCompleted(Me, New GetAllQuestionDoubtsStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape as InsertStatus: a QueryResolveENT and a Long userid, lower-case on
        ''' the wire. Returns a Long. No key argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/SaveTAComments", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveTAComments(ByVal qEnt As QueryResolveENT, ByVal userid As Long) As Long
            ' Two values: qEnt, then userid.
            Dim results() As Object = Me.Invoke("SaveTAComments", New Object() {qEnt, userid})
            ' The Long reply is returned unchanged.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub SaveTACommentsAsync(ByVal qEnt As QueryResolveENT, ByVal userid As Long)
            ' Forwards with Nothing as userState.
            Me.SaveTACommentsAsync(qEnt, userid, Nothing)
        End Sub
        
        Public Overloads Sub SaveTACommentsAsync(ByVal qEnt As QueryResolveENT, ByVal userid As Long, ByVal userState As Object)
            If (Me.SaveTACommentsOperationCompleted Is Nothing) Then
                Me.SaveTACommentsOperationCompleted = AddressOf Me.OnSaveTACommentsOperationCompleted
            End If
            ' Named SaveTAComments. InsertStatus takes the same shape, so only this name separates
            ' the two.
            Me.InvokeAsync("SaveTAComments", New Object() {qEnt, userid}, Me.SaveTACommentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveTACommentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveTACommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SaveTACommentsCompleted.
                RaiseEvent SaveTACommentsCompleted(Me, New SaveTACommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape as SaveTAComments under its own SOAP action. Returns a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://velrinix.example/InsertStatus", RequestNamespace:="https://velrinix.example/", ResponseNamespace:="https://velrinix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertStatus(ByVal qEnt As QueryResolveENT, ByVal userid As Long) As Long
            ' Sends the same qEnt and userid pair as SaveTAComments under its own name.
            Dim results() As Object = Me.Invoke("InsertStatus", New Object() {qEnt, userid})
            ' Returns the server's Long unchanged.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub InsertStatusAsync(ByVal qEnt As QueryResolveENT, ByVal userid As Long)
            ' Forwards with Nothing as userState.
            Me.InsertStatusAsync(qEnt, userid, Nothing)
        End Sub
        
        Public Overloads Sub InsertStatusAsync(ByVal qEnt As QueryResolveENT, ByVal userid As Long, ByVal userState As Object)
            If (Me.InsertStatusOperationCompleted Is Nothing) Then
                Me.InsertStatusOperationCompleted = AddressOf Me.OnInsertStatusOperationCompleted
            End If
            ' Uses InsertStatus's own cached delegate.
            Me.InvokeAsync("InsertStatus", New Object() {qEnt, userid}, Me.InsertStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertStatusCompleted, not SaveTACommentsCompleted.
                RaiseEvent InsertStatusCompleted(Me, New InsertStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which finds the pending call by the userState given to the
        ''' Async overload. Give each call its own userState object if it must be cancellable on its
        ''' own. Calling through a base-type reference reaches the same method.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Adds nothing of its own. Whatever the base does with userState, including a Nothing
            ' state or a state that no pending call holds, applies unchanged.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address is a localhost service on port 1024 or higher. The
        ''' constructor uses it to turn default credentials on, and the Url setter uses it to decide
        ''' when to clear them.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
            ' A Nothing address returns false here before any Uri is built.
            If ((serviceUrl Is Nothing)  _
                        OrElse (serviceUrl Is String.Empty)) Then
                ' Returning false for Nothing lets the Url setter test a base Url that was never
                ' assigned without building a Uri.
                Return false
            End If
            ' The address must be absolute. System.Uri throws UriFormatException for a relative or
            ' malformed string, and that exception comes out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(serviceUrl)
            ' Both conditions must hold. A high port on another host, or localhost on a port below
            ' 1024, both fall through to false.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Port 8080 on localhost gives true. A localhost address with no port uses the
                ' scheme default, 80 for http or 443 for https, and gives false. The host test
                ' ignores case, so LOCALHOST matches, but a numeric loopback address does not,
                ' because Host returns it as digits.
                Return true
            End If
            ' Every other absolute address ends here, including remote hosts on high ports and
            ' localhost on ports below 1024.
            Return false
        End Function
    End Class
    
End Namespace
