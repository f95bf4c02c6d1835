' Carries one question record as a plain data object for XML and runtime serialization: answer
' texts with their image and HTML variants, scoring and rating values, grouping and sharing ids,
' and audit details. Every property passes straight through to its own private field, so nothing
' here validates, converts or keeps related members in step. For example, the several flag-like
' members for numeric and fifth-option state are each stored on their own. Two array properties
' hold EventActivityFriendENT and EventActivityGroupENT entries, so those types travel inside the
' same serialized graph. Members a caller never sets keep .NET defaults: 0, False, Nothing or
' Date.MinValue.
Namespace VelriNix
''' <summary>
''' DebuggerStepThrough makes stepping through code pass over these one-line accessors instead of
''' entering each getter and setter.
''' </summary>
<DebuggerStepThrough()>
<CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
 System.SerializableAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://velrinix.in/")>
Public Class QuestionENT

    ''' <summary>
    ''' Under SerializableAttribute, runtime serializers store these private fields under their own
    ''' names, while XmlSerializer names elements after the public properties. Renaming a field
    ''' changes the first format; renaming a property changes the XML element name that the other
    ''' side must match.
    ''' </summary>
    Private rateValueField As Integer

    Private averageRateField As Long

    Private isResolveField As Integer

    Private paraDetailsplainField As String

    Private paraDetailsField As String

    Private isEOptnField As String

    Private isEOptionField As Integer

    Private htmlAnswer5Field As String

    Private imgAnswer5Field As String

    Private isAnswer5ImgField As Short

    Private upperLimitField As String

    Private lowerlimitField As String

    Private isParaField As Integer

    Private paraIDField As Long

    Private questionVisitedField As Short

    Private numAnswerLowerField As Decimal

    Private numAnswerUpperField As Decimal

    Private givenAnsField As Long

    Private sessionIDField As Long

    Private aField As Boolean

    Private bField As Boolean

    Private cField As Boolean

    Private dField As Boolean

    Private eField As Boolean

    Private qcorrectFlagField As Integer

    Private markStatusField As Integer

    Private addedDateField As Date

    Private updatedDateField As Date

    Private enabledDateField As Date

    Private updatedByField As Long

    Private enabledByField As Long

    Private questionNoField As Integer

    Private questionUniqueIDField As Long

    Private subjectIDField As Integer

    Private topicIDField As Integer

    Private questionField As String

    Private imgQuestionField As String

    Private userIDField As Long

    Private counterField As Integer

    Private collegeIDField As Integer

    Private streamIDField As Integer

    Private correctAnswerOptionField As Integer

    Private isDemoField As Boolean

    Private answer1Field As String

    Private answer2Field As String

    Private answer3Field As String

    Private answer4Field As String

    Private answer5Field As String

    Private imgAnswer1Field As String

    Private imgAnswer2Field As String

    Private imgAnswer3Field As String

    Private imgAnswer4Field As String

    Private answerNumericField As String

    Private explanationField As String

    Private imgExplanationField As String

    Private markField As Integer

    Private isIMPField As Boolean

    Private isEnableField As Boolean

    Private isNumericField As Boolean

    Private isEOptField As Boolean

    Private sectionField As Integer

    Private isPublicField As Integer

    Private listEventActivityFriendsField() As EventActivityFriendENT

    Private listEventActivityGroupsField() As EventActivityGroupENT

    Private groupIDField As Long

    Private addedByNameField As String

    Private enabledByNameField As String

    Private isDefaultGroupField As Integer

    Private hostIpField As String

    Private isDeletedField As Boolean

    Private deletedDateTimeField As Date

    Private countField As Integer

    Private isQuestionImgField As Short

    Private isAnswer1ImgField As Short

    Private isAnswer2ImgField As Short

    Private isAnswer3ImgField As Short

    Private isAnswer4ImgField As Short

    Private isExplanationImgField As Short

    Private isSelectedField As Boolean

    Private isNumField As String

    Private groupOwnerIDField As Long

    Private filterTypeField As Integer

    Private userTypeIDField As Integer

    Private isIndividualField As Integer

    Private onemarkquestionField As Integer

    Private twomarkquestionField As Integer

    Private aPTOnemarkquestionField As Integer

    Private aPTTwomarkquestionField As Integer

    Private htmlQuestionField As String

    Private htmlAnswer1Field As String

    Private htmlAnswer2Field As String

    Private htmlAnswer3Field As String

    Private htmlAnswer4Field As String

    Private htmlExplanationField As String

    Private isAPTField As Boolean

    Private isRateField As Integer

    Private isEField As Boolean

    Private isCDQField As Boolean

    Private parahtmlFormatField As String

    ''' <summary>
    ''' RateValue and AverageRate are stored separately, and neither is computed from the other
    ''' here.
    ''' </summary>
    Public Property RateValue() As Integer
        Get
            Return Me.rateValueField
        End Get
        Set(value As Integer)
            Me.rateValueField = value
        End Set
    End Property

    ''' <summary>
    ''' AverageRate is a Long, so a fractional average must become a whole number before it is
    ''' assigned. VB conversion rounds half to even: 3.5 becomes 4 and 2.5 becomes 2.
    ''' </summary>
    Public Property AverageRate() As Long
        Get
            Return Me.averageRateField
        End Get
        Set(value As Long)
            Me.averageRateField = value
        End Set
    End Property

    ''' <summary>
    ''' Integer flag with no fixed range; whatever the caller assigns is serialized as is.
    ''' </summary>
    Public Property IsResolve() As Integer
        Get
            Return Me.isResolveField
        End Get
        Set(value As Integer)
            Me.isResolveField = value
        End Set
    End Property

    ''' <summary>
    ''' The plain passage text and ParaDetails are two independent strings. Neither is derived from
    ''' the other, so a caller updating one must update the other itself.
    ''' </summary>
    Public Property ParaDetailsplain() As String
        Get
            Return Me.paraDetailsplainField
        End Get
        Set(value As String)
            Me.paraDetailsplainField = value
        End Set
    End Property

    Public Property ParaDetails() As String
        Get
            Return Me.paraDetailsField
        End Get
        Set(value As String)
            Me.paraDetailsField = value
        End Set
    End Property

    ''' <summary>
    ''' IsEOptn (String), IsEOption (Integer), IsEOpt (Boolean) and isE (Boolean) are four separate
    ''' fields. Setting any one of them leaves the others unchanged, so readers must agree on which
    ''' one they consult.
    ''' </summary>
    Public Property IsEOptn() As String
        Get
            Return Me.isEOptnField
        End Get
        Set(value As String)
            Me.isEOptnField = value
        End Set
    End Property

    Public Property IsEOption() As Integer
        Get
            Return Me.isEOptionField
        End Get
        Set(value As Integer)
            Me.isEOptionField = value
        End Set
    End Property

    ''' <summary>
    ''' The fifth answer has the same text, image, HTML and image-flag members as answers one to
    ''' four. Its members are declared apart from theirs, but they follow the same pass-through
    ''' rules.
    ''' </summary>
    Public Property HtmlAnswer5() As String
        Get
            Return Me.htmlAnswer5Field
        End Get
        Set(value As String)
            Me.htmlAnswer5Field = value
        End Set
    End Property

    Public Property ImgAnswer5() As String
        Get
            Return Me.imgAnswer5Field
        End Get
        Set(value As String)
            Me.imgAnswer5Field = value
        End Set
    End Property

    ''' <summary>
    ''' The image flags use Short, so a value outside -32768 to 32767 fails at conversion:
    ''' CShort(40000) throws OverflowException before the setter runs.
    ''' </summary>
    Public Property IsAnswer5Img() As Short
        Get
            Return Me.isAnswer5ImgField
        End Get
        Set(value As Short)
            Me.isAnswer5ImgField = value
        End Set
    End Property

    ''' <summary>
    ''' UpperLimit and Lowerlimit are strings and are never parsed into NumAnswerUpper or
    ''' NumAnswerLower. The XML element name keeps the lower-case spelling Lowerlimit exactly.
    ''' </summary>
    Public Property UpperLimit() As String
        Get
            Return Me.upperLimitField
        End Get
        Set(value As String)
            Me.upperLimitField = value
        End Set
    End Property

    Public Property Lowerlimit() As String
        Get
            Return Me.lowerlimitField
        End Get
        Set(value As String)
            Me.lowerlimitField = value
        End Set
    End Property

    Public Property IsPara() As Integer
        Get
            Return Me.isParaField
        End Get
        Set(value As Integer)
            Me.isParaField = value
        End Set
    End Property

    Public Property ParaID() As Long
        Get
            Return Me.paraIDField
        End Get
        Set(value As Long)
            Me.paraIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Short counter or flag with no range check; it defaults to 0 until set.
    ''' </summary>
    Public Property QuestionVisited() As Short
        Get
            Return Me.questionVisitedField
        End Get
        Set(value As Short)
            Me.questionVisitedField = value
        End Set
    End Property

    ''' <summary>
    ''' NumAnswerLower and NumAnswerUpper are Decimal, so values such as 0.1 keep their exact
    ''' decimal digits through XmlSerializer's xs:decimal mapping. Nothing here checks that the
    ''' lower value is at most the upper value.
    ''' </summary>
    Public Property NumAnswerLower() As Decimal
        Get
            Return Me.numAnswerLowerField
        End Get
        Set(value As Decimal)
            Me.numAnswerLowerField = value
        End Set
    End Property

    Public Property NumAnswerUpper() As Decimal
        Get
            Return Me.numAnswerUpperField
        End Get
        Set(value As Decimal)
            Me.numAnswerUpperField = value
        End Set
    End Property

    ''' <summary>
    ''' GivenAns and SessionID are plain Longs defaulting to 0, so an unset value cannot be told
    ''' apart from an assigned 0.
    ''' </summary>
    Public Property GivenAns() As Long
        Get
            Return Me.givenAnsField
        End Get
        Set(value As Long)
            Me.givenAnsField = value
        End Set
    End Property

    Public Property SessionID() As Long
        Get
            Return Me.sessionIDField
        End Get
        Set(value As Long)
            Me.sessionIDField = value
        End Set
    End Property

    ''' <summary>
    ''' A through E are five independent Boolean fields. Setting one never clears another, and none
    ''' is tied to CorrectAnswerOption or GivenAns in this class.
    ''' </summary>
    Public Property A() As Boolean
        Get
            Return Me.aField
        End Get
        Set(value As Boolean)
            Me.aField = value
        End Set
    End Property

    Public Property B() As Boolean
        Get
            Return Me.bField
        End Get
        Set(value As Boolean)
            Me.bField = value
        End Set
    End Property

    Public Property C() As Boolean
        Get
            Return Me.cField
        End Get
        Set(value As Boolean)
            Me.cField = value
        End Set
    End Property

    Public Property D() As Boolean
        Get
            Return Me.dField
        End Get
        Set(value As Boolean)
            Me.dField = value
        End Set
    End Property

    Public Property E() As Boolean
        Get
            Return Me.eField
        End Get
        Set(value As Boolean)
            Me.eField = value
        End Set
    End Property

    ''' <summary>
    ''' QcorrectFlag and MarkStatus are unconstrained Integers; any meaning for their values comes
    ''' from the code that sets them.
    ''' </summary>
    Public Property QcorrectFlag() As Integer
        Get
            Return Me.qcorrectFlagField
        End Get
        Set(value As Integer)
            Me.qcorrectFlagField = value
        End Set
    End Property

    Public Property MarkStatus() As Integer
        Get
            Return Me.markStatusField
        End Get
        Set(value As Integer)
            Me.markStatusField = value
        End Set
    End Property

    ''' <summary>
    ''' The audit dates are non-nullable, so XmlSerializer always writes them. An unset date goes
    ''' out as Date.MinValue, 0001-01-01T00:00:00, rather than being omitted.
    ''' </summary>
    Public Property AddedDate() As Date
        Get
            Return Me.addedDateField
        End Get
        Set(value As Date)
            Me.addedDateField = value
        End Set
    End Property

    Public Property UpdatedDate() As Date
        Get
            Return Me.updatedDateField
        End Get
        Set(value As Date)
            Me.updatedDateField = value
        End Set
    End Property

    Public Property EnabledDate() As Date
        Get
            Return Me.enabledDateField
        End Get
        Set(value As Date)
            Me.enabledDateField = value
        End Set
    End Property

    ''' <summary>
    ''' UpdatedBy and EnabledBy hold ids, while AddedByName and EnabledByName hold display names in
    ''' separate fields. Nothing keeps an id and its name consistent.
    ''' </summary>
    Public Property UpdatedBy() As Long
        Get
            Return Me.updatedByField
        End Get
        Set(value As Long)
            Me.updatedByField = value
        End Set
    End Property

    Public Property EnabledBy() As Long
        Get
            Return Me.enabledByField
        End Get
        Set(value As Long)
            Me.enabledByField = value
        End Set
    End Property

    ''' <summary>
    ''' QuestionNo (Integer) and QuestionUniqueID (Long) are stored separately; neither is generated
    ''' or checked for uniqueness here.
    ''' </summary>
    Public Property QuestionNo() As Integer
        Get
            Return Me.questionNoField
        End Get
        Set(value As Integer)
            Me.questionNoField = value
        End Set
    End Property

    Public Property QuestionUniqueID() As Long
        Get
            Return Me.questionUniqueIDField
        End Get
        Set(value As Long)
            Me.questionUniqueIDField = value
        End Set
    End Property

    Public Property SubjectID() As Integer
        Get
            Return Me.subjectIDField
        End Get
        Set(value As Integer)
            Me.subjectIDField = value
        End Set
    End Property

    Public Property TopicID() As Integer
        Get
            Return Me.topicIDField
        End Get
        Set(value As Integer)
            Me.topicIDField = value
        End Set
    End Property

    ''' <summary>
    ''' A question can carry plain text, an image reference, an HTML form and the IsQuestionImg flag
    ''' at once. The class does not choose among them, so display code must decide which to use.
    ''' </summary>
    Public Property Question() As String
        Get
            Return Me.questionField
        End Get
        Set(value As String)
            Me.questionField = value
        End Set
    End Property

    Public Property ImgQuestion() As String
        Get
            Return Me.imgQuestionField
        End Get
        Set(value As String)
            Me.imgQuestionField = value
        End Set
    End Property

    Public Property UserID() As Long
        Get
            Return Me.userIDField
        End Get
        Set(value As Long)
            Me.userIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Counter and Count are distinct fields, and assigning one does not change the other.
    ''' </summary>
    Public Property Counter() As Integer
        Get
            Return Me.counterField
        End Get
        Set(value As Integer)
            Me.counterField = value
        End Set
    End Property

    Public Property CollegeID() As Integer
        Get
            Return Me.collegeIDField
        End Get
        Set(value As Integer)
            Me.collegeIDField = value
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

    ''' <summary>
    ''' Integer with no range check against the five answer slots; a value such as 7 is stored and
    ''' serialized unchanged.
    ''' </summary>
    Public Property CorrectAnswerOption() As Integer
        Get
            Return Me.correctAnswerOptionField
        End Get
        Set(value As Integer)
            Me.correctAnswerOptionField = value
        End Set
    End Property

    Public Property IsDemo() As Boolean
        Get
            Return Me.isDemoField
        End Get
        Set(value As Boolean)
            Me.isDemoField = value
        End Set
    End Property

    ''' <summary>
    ''' Answer texts default to Nothing. XmlSerializer omits a Nothing string element, so a receiver
    ''' sees a missing element rather than an empty one.
    ''' </summary>
    Public Property Answer1() As String
        Get
            Return Me.answer1Field
        End Get
        Set(value As String)
            Me.answer1Field = value
        End Set
    End Property

    Public Property Answer2() As String
        Get
            Return Me.answer2Field
        End Get
        Set(value As String)
            Me.answer2Field = value
        End Set
    End Property

    Public Property Answer3() As String
        Get
            Return Me.answer3Field
        End Get
        Set(value As String)
            Me.answer3Field = value
        End Set
    End Property

    Public Property Answer4() As String
        Get
            Return Me.answer4Field
        End Get
        Set(value As String)
            Me.answer4Field = value
        End Set
    End Property

    Public Property Answer5() As String
        Get
            Return Me.answer5Field
        End Get
        Set(value As String)
            Me.answer5Field = value
        End Set
    End Property

    Public Property ImgAnswer1() As String
        Get
            Return Me.imgAnswer1Field
        End Get
        Set(value As String)
            Me.imgAnswer1Field = value
        End Set
    End Property

    Public Property ImgAnswer2() As String
        Get
            Return Me.imgAnswer2Field
        End Get
        Set(value As String)
            Me.imgAnswer2Field = value
        End Set
    End Property

    Public Property ImgAnswer3() As String
        Get
            Return Me.imgAnswer3Field
        End Get
        Set(value As String)
            Me.imgAnswer3Field = value
        End Set
    End Property

    Public Property ImgAnswer4() As String
        Get
            Return Me.imgAnswer4Field
        End Get
        Set(value As String)
            Me.imgAnswer4Field = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a String, separate from the Decimal bounds, so no numeric format is enforced on it
    ''' here.
    ''' </summary>
    Public Property AnswerNumeric() As String
        Get
            Return Me.answerNumericField
        End Get
        Set(value As String)
            Me.answerNumericField = value
        End Set
    End Property

    Public Property Explanation() As String
        Get
            Return Me.explanationField
        End Get
        Set(value As String)
            Me.explanationField = value
        End Set
    End Property

    Public Property ImgExplanation() As String
        Get
            Return Me.imgExplanationField
        End Get
        Set(value As String)
            Me.imgExplanationField = value
        End Set
    End Property

    ''' <summary>
    ''' Mark is stored on its own, separate from the per-type question counts declared further down.
    ''' </summary>
    Public Property Mark() As Integer
        Get
            Return Me.markField
        End Get
        Set(value As Integer)
            Me.markField = value
        End Set
    End Property

    Public Property IsIMP() As Boolean
        Get
            Return Me.isIMPField
        End Get
        Set(value As Boolean)
            Me.isIMPField = value
        End Set
    End Property

    Public Property IsEnable() As Boolean
        Get
            Return Me.isEnableField
        End Get
        Set(value As Boolean)
            Me.isEnableField = value
        End Set
    End Property

    ''' <summary>
    ''' Inside this class, an unqualified IsNumeric resolves to this Boolean property rather than
    ''' the VB runtime function. A numeric check on a string written here would need the qualified
    ''' Information.IsNumeric.
    ''' </summary>
    Public Property IsNumeric() As Boolean
        Get
            Return Me.isNumericField
        End Get
        Set(value As Boolean)
            Me.isNumericField = value
        End Set
    End Property

    Public Property IsEOpt() As Boolean
        Get
            Return Me.isEOptField
        End Get
        Set(value As Boolean)
            Me.isEOptField = value
        End Set
    End Property

    Public Property Section() As Integer
        Get
            Return Me.sectionField
        End Get
        Set(value As Integer)
            Me.sectionField = value
        End Set
    End Property

    ''' <summary>
    ''' IsPublic is an Integer, while IsEnable and IsDemo are Booleans, so XmlSerializer writes the
    ''' first as a number and the others as true or false.
    ''' </summary>
    Public Property IsPublic() As Integer
        Get
            Return Me.isPublicField
        End Get
        Set(value As Integer)
            Me.isPublicField = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to Nothing, and XmlSerializer omits a Nothing array. The getter returns the stored
    ''' array itself, so changes a caller makes to its elements are seen by every later reader of
    ''' this object.
    ''' </summary>
    Public Property ListEventActivityFriends() As EventActivityFriendENT()
        Get
            Return Me.listEventActivityFriendsField
        End Get
        Set(value() As EventActivityFriendENT)
            Me.listEventActivityFriendsField = value
        End Set
    End Property

    ''' <summary>
    ''' Same reference behaviour as the friends array. On deserialization XmlSerializer builds a new
    ''' array and assigns it through this setter.
    ''' </summary>
    Public Property ListEventActivityGroups() As EventActivityGroupENT()
        Get
            Return Me.listEventActivityGroupsField
        End Get
        Set(value() As EventActivityGroupENT)
            Me.listEventActivityGroupsField = value
        End Set
    End Property

    ''' <summary>
    ''' GroupID, GroupOwnerID and IsDefaultGroup are independent values; nothing checks that the
    ''' owner belongs to the group.
    ''' </summary>
    Public Property GroupID() As Long
        Get
            Return Me.groupIDField
        End Get
        Set(value As Long)
            Me.groupIDField = value
        End Set
    End Property

    Public Property AddedByName() As String
        Get
            Return Me.addedByNameField
        End Get
        Set(value As String)
            Me.addedByNameField = value
        End Set
    End Property

    Public Property EnabledByName() As String
        Get
            Return Me.enabledByNameField
        End Get
        Set(value As String)
            Me.enabledByNameField = value
        End Set
    End Property

    Public Property IsDefaultGroup() As Integer
        Get
            Return Me.isDefaultGroupField
        End Get
        Set(value As Integer)
            Me.isDefaultGroupField = value
        End Set
    End Property

    ''' <summary>
    ''' Free-form string with no address format check; any text, including Nothing, is stored.
    ''' </summary>
    Public Property HostIp() As String
        Get
            Return Me.hostIpField
        End Get
        Set(value As String)
            Me.hostIpField = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean here, while EventActivityFriendENT stores IsDeleted as an Integer, so copying
    ''' between the two types needs an explicit conversion.
    ''' </summary>
    Public Property IsDeleted() As Boolean
        Get
            Return Me.isDeletedField
        End Get
        Set(value As Boolean)
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, unlike DeletedDateTime in EventActivityFriendENT, so a record that was never
    ''' deleted still carries Date.MinValue and the element is always written.
    ''' </summary>
    Public Property DeletedDateTime() As Date
        Get
            Return Me.deletedDateTimeField
        End Get
        Set(value As Date)
            Me.deletedDateTimeField = value
        End Set
    End Property

    Public Property Count() As Integer
        Get
            Return Me.countField
        End Get
        Set(value As Integer)
            Me.countField = value
        End Set
    End Property

    Public Property IsQuestionImg() As Short
        Get
            Return Me.isQuestionImgField
        End Get
        Set(value As Short)
            Me.isQuestionImgField = value
        End Set
    End Property

    Public Property IsAnswer1Img() As Short
        Get
            Return Me.isAnswer1ImgField
        End Get
        Set(value As Short)
            Me.isAnswer1ImgField = value
        End Set
    End Property

    Public Property IsAnswer2Img() As Short
        Get
            Return Me.isAnswer2ImgField
        End Get
        Set(value As Short)
            Me.isAnswer2ImgField = value
        End Set
    End Property

    Public Property IsAnswer3Img() As Short
        Get
            Return Me.isAnswer3ImgField
        End Get
        Set(value As Short)
            Me.isAnswer3ImgField = value
        End Set
    End Property

    Public Property IsAnswer4Img() As Short
        Get
            Return Me.isAnswer4ImgField
        End Get
        Set(value As Short)
            Me.isAnswer4ImgField = value
        End Set
    End Property

    Public Property IsExplanationImg() As Short
        Get
            Return Me.isExplanationImgField
        End Get
        Set(value As Short)
            Me.isExplanationImgField = value
        End Set
    End Property

    ''' <summary>
    ''' The lower-case property name becomes the XML element name isSelected as written, and XML
    ''' names are case-sensitive.
    ''' </summary>
    Public Property isSelected() As Boolean
        Get
            Return Me.isSelectedField
        End Get
        Set(value As Boolean)
            Me.isSelectedField = value
        End Set
    End Property

    ''' <summary>
    ''' A String kept apart from the Boolean IsNumeric, so the two can disagree.
    ''' </summary>
    Public Property IsNum() As String
        Get
            Return Me.isNumField
        End Get
        Set(value As String)
            Me.isNumField = value
        End Set
    End Property

    Public Property GroupOwnerID() As Long
        Get
            Return Me.groupOwnerIDField
        End Get
        Set(value As Long)
            Me.groupOwnerIDField = value
        End Set
    End Property

    ''' <summary>
    ''' FilterType, UserTypeID and IsIndividual are plain Integers read and written as given, with
    ''' no allowed set of values here.
    ''' </summary>
    Public Property FilterType() As Integer
        Get
            Return Me.filterTypeField
        End Get
        Set(value As Integer)
            Me.filterTypeField = value
        End Set
    End Property

    Public Property UserTypeID() As Integer
        Get
            Return Me.userTypeIDField
        End Get
        Set(value As Integer)
            Me.userTypeIDField = value
        End Set
    End Property

    Public Property IsIndividual() As Integer
        Get
            Return Me.isIndividualField
        End Get
        Set(value As Integer)
            Me.isIndividualField = value
        End Set
    End Property

    ''' <summary>
    ''' The four mark-count fields are stored separately. No total is derived from them, and none
    ''' feeds Mark.
    ''' </summary>
    Public Property Onemarkquestion() As Integer
        Get
            Return Me.onemarkquestionField
        End Get
        Set(value As Integer)
            Me.onemarkquestionField = value
        End Set
    End Property

    Public Property Twomarkquestion() As Integer
        Get
            Return Me.twomarkquestionField
        End Get
        Set(value As Integer)
            Me.twomarkquestionField = value
        End Set
    End Property

    Public Property APTOnemarkquestion() As Integer
        Get
            Return Me.aPTOnemarkquestionField
        End Get
        Set(value As Integer)
            Me.aPTOnemarkquestionField = value
        End Set
    End Property

    Public Property APTTwomarkquestion() As Integer
        Get
            Return Me.aPTTwomarkquestionField
        End Get
        Set(value As Integer)
            Me.aPTTwomarkquestionField = value
        End Set
    End Property

    ''' <summary>
    ''' The HTML variants parallel the plain texts, and nothing copies or converts between the two
    ''' forms.
    ''' </summary>
    Public Property HtmlQuestion() As String
        Get
            Return Me.htmlQuestionField
        End Get
        Set(value As String)
            Me.htmlQuestionField = value
        End Set
    End Property

    Public Property HtmlAnswer1() As String
        Get
            Return Me.htmlAnswer1Field
        End Get
        Set(value As String)
            Me.htmlAnswer1Field = value
        End Set
    End Property

    Public Property HtmlAnswer2() As String
        Get
            Return Me.htmlAnswer2Field
        End Get
        Set(value As String)
            Me.htmlAnswer2Field = value
        End Set
    End Property

    Public Property HtmlAnswer3() As String
        Get
            Return Me.htmlAnswer3Field
        End Get
        Set(value As String)
            Me.htmlAnswer3Field = value
        End Set
    End Property

    Public Property HtmlAnswer4() As String
        Get
            Return Me.htmlAnswer4Field
        End Get
        Set(value As String)
            Me.htmlAnswer4Field = value
        End Set
    End Property

    Public Property HtmlExplanation() As String
        Get
            Return Me.htmlExplanationField
        End Get
        Set(value As String)
            Me.htmlExplanationField = value
        End Set
    End Property

    Public Property IsAPT() As Boolean
        Get
            Return Me.isAPTField
        End Get
        Set(value As Boolean)
            Me.isAPTField = value
        End Set
    End Property

    ''' <summary>
    ''' IsRate is an Integer stored apart from RateValue and AverageRate; setting it does not alter
    ''' either.
    ''' </summary>
    Public Property IsRate() As Integer
        Get
            Return Me.isRateField
        End Get
        Set(value As Integer)
            Me.isRateField = value
        End Set
    End Property

    ''' <summary>
    ''' Lower-case name, so the XML element is isE as written. It is independent of IsEOpt despite
    ''' the similar name.
    ''' </summary>
    Public Property isE() As Boolean
        Get
            Return Me.isEField
        End Get
        Set(value As Boolean)
            Me.isEField = value
        End Set
    End Property

    Public Property IsCDQ() As Boolean
        Get
            Return Me.isCDQField
        End Get
        Set(value As Boolean)
            Me.isCDQField = value
        End Set
    End Property

    ''' <summary>
    ''' The element name keeps this lower-case spelling. The HTML passage string is not derived from
    ''' ParaDetails or ParaDetailsplain.
    ''' </summary>
    Public Property parahtmlFormat() As String
        Get
            Return Me.parahtmlFormatField
        End Get
        Set(value As String)
            Me.parahtmlFormatField = value
        End Set
    End Property

End Class
End Namespace
