' Defines plain data holders that a SOAP web service exchanges through XmlSerializer, plus two
' argument types that report how asynchronous service calls ended. Each holder keeps one private
' field behind each public read/write property. XmlSerializer reads and writes only those
' properties, so their names and types make up the wire format in the namespace set on each class.
' Every setter stores its value as given and every getter returns it unchanged, with nothing
' validated, converted or derived. The two event-argument classes hold a results array with any
' error or cancellation, and their Result getter rethrows first, then casts element 0.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VelriNix

    ''' <summary>
    ''' Holds one flat record that mixes several groups of values: question content, answer options
    ''' in plain, image and HTML form, a submitted answer with marks and flags, and numeric answer
    ''' bounds. It also carries user, college, company and status fields named for a raised doubt.
    ''' XmlTypeAttribute sets only the namespace, so the XML type name is the class name itself, and
    ''' renaming the class changes what the service sees. SerializableAttribute lets runtime
    ''' formatters copy the private fields, so field names matter to those formats even though
    ''' XmlSerializer ignores them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://exam-prep.example/")>  _
    Public Class QueryResolveENT

        ''' <summary>
        ''' Stored as Long here, while QuestionExplainationENT and QuestionContent keep QuestionNo
        ''' as Integer. Copying across needs an explicit narrowing, and a value such as 3000000000,
        ''' above Integer.MaxValue 2147483647, makes CInt throw OverflowException.
        ''' </summary>
        Private questionNoField As Long

        ''' <summary>
        ''' QuestionUniqueID is Long in every class of this file that declares it, so unlike
        ''' QuestionNo it moves between them without conversion.
        ''' </summary>
        Private questionUniqueIDField As Long

        ''' <summary>
        ''' Section is an Integer with no range check. When the XML omits the element it stays at
        ''' the default 0, so 0 cannot be told apart from a missing value, and the same holds for
        ''' every value-type field here.
        ''' </summary>
        Private sectionField As Integer

        ''' <summary>
        ''' Decimal keeps fractional marks exactly, for example 2.25 or -0.5, whereas Mark and
        ''' QuestationMark are Integer and TotalMark is Long. Assigning ObtainedMark to those
        ''' rounds, and CInt uses banker's rounding, turning 2.5 into 2 and 3.5 into 4.
        ''' </summary>
        Private obtainedMarkField As Decimal

        ''' <summary>
        ''' Kept as text, separate from the Decimal SubmitedAnsNumeric. Nothing here parses it, so
        ''' "12.50" here and 12.4 in SubmitedAnsNumeric can coexist, and neither updates the other.
        ''' </summary>
        Private answerNumericField As String

        Private userIDField As Long

        ''' <summary>
        ''' OptionCount is only stored. It does not limit which of Answer1 to Answer5 are filled, so
        ''' a count of 4 with Answer5 set is kept and sent as is.
        ''' </summary>
        Private optionCountField As Integer

        Private explanationFlagField As Integer

        ''' <summary>
        ''' CorrectFlag and QcorrectFlag are two separate Integer fields. Setting one leaves the
        ''' other at its prior value, so code reading a flag must pick the one the sender fills.
        ''' </summary>
        Private correctFlagField As Integer

        ''' <summary>
        ''' CorrectAnswerOption and SubmitedAns are both Integer, and no member of this class
        ''' compares them, so holding equal values has no effect inside this object.
        ''' </summary>
        Private correctAnswerOptionField As Integer

        ''' <summary>
        ''' SubmitedAns is Integer while GivenAns is Long, and they share no storage. Moving a
        ''' GivenAns value into SubmitedAns needs a narrowing conversion that throws
        ''' OverflowException past 2147483647.
        ''' </summary>
        Private submitedAnsField As Integer

        ''' <summary>
        ''' Decimal counterpart to the String AnswerNumeric and the Integer SubmitedAns. Each of the
        ''' three is written on its own, and no setter touches the others.
        ''' </summary>
        Private submitedAnsNumericField As Decimal

        Private streamIDField As Integer

        ''' <summary>
        ''' UserTypeID is Integer here and in TopicENT and SubjectENT. It pairs by name with the
        ''' UserTypeName string, which is assigned separately and never looked up from it.
        ''' </summary>
        Private userTypeIDField As Integer

        ''' <summary>
        ''' GroupID is Long here and in TopicENT, SubjectENT, QuestionExplainationENT and
        ''' EventActivityGroupENT, so group identifiers pass between these types without conversion.
        ''' </summary>
        Private groupIDField As Long

        ''' <summary>
        ''' IsNum is an Integer while IsNumeric further down is a Boolean. They share no storage, so
        ''' a record can carry IsNum = 1 and IsNumeric = False at once.
        ''' </summary>
        Private isNumField As Integer

        ''' <summary>
        ''' QuestationMark keeps this spelling in the XML element name, since XmlSerializer takes
        ''' element names from property names. Changing the spelling of the property would change
        ''' the wire element, and values sent under the old name would no longer be read.
        ''' </summary>
        Private questationMarkField As Integer

        ''' <summary>
        ''' QuestionCount is Long and Counter is Integer. They are unrelated fields, and neither is
        ''' computed from the other or from any array.
        ''' </summary>
        Private questionCountField As Long

        ''' <summary>
        ''' SessionID is a Long stored with no link to UserID. The class keeps no session state
        ''' beyond this single value.
        ''' </summary>
        Private sessionIDField As Long

        ''' <summary>
        ''' Short holds -32768 to 32767. Assigning a larger Integer such as 40000 through CShort
        ''' throws OverflowException rather than wrapping.
        ''' </summary>
        Private questionVisitedField As Short

        Private givenAnsField As Long

        ''' <summary>
        ''' A through E are five Boolean fields that default to False and serialize as elements
        ''' named A through E. No member here ties them to Answer1 through Answer5 or to
        ''' OptionCount.
        ''' </summary>
        Private aField As Boolean

        Private bField As Boolean

        Private cField As Boolean

        Private dField As Boolean

        Private eField As Boolean

        Private qcorrectFlagField As Integer

        ''' <summary>
        ''' MarkStatus is an Integer with no set of allowed values in this class, so any value,
        ''' including negatives, is stored and sent.
        ''' </summary>
        Private markStatusField As Integer

        ''' <summary>
        ''' TotalMark is Long, wider than the Integer Mark and QuestationMark. For example, 100000
        ''' items at 30000 marks each totals 3000000000, which fits here but would overflow an
        ''' Integer.
        ''' </summary>
        Private totalMarkField As Long

        ''' <summary>
        ''' NumAnsUpper and NumAnsLower form one Decimal pair, NumAnswerUpper and NumAnswerLower a
        ''' second, and UpperLimit and Lowerlimit a String third. Setting NumAnsUpper to 10.5 leaves
        ''' NumAnswerUpper at 0 and UpperLimit at Nothing.
        ''' </summary>
        Private numAnsUpperField As Decimal

        ''' <summary>
        ''' No ordering is enforced between the bounds. NumAnsLower may be stored above NumAnsUpper,
        ''' for example 5 and 3, and both values are sent as given.
        ''' </summary>
        Private numAnsLowerField As Decimal

        ''' <summary>
        ''' CollegeID is Long here but Integer in TopicENT, SubjectENT and QuestionExplainationENT.
        ''' A value such as 2147483648 fits here and overflows when narrowed into those classes.
        ''' </summary>
        Private collegeIDField As Long

        ''' <summary>
        ''' ParaDetails and ParaDetailsplain are two independent strings. This class never derives
        ''' one from the other, so both must be set if both are read.
        ''' </summary>
        Private paraDetailsField As String

        Private paraDetailsplainField As String

        ''' <summary>
        ''' IsEOption is Integer whereas IsEOpt is Boolean. They are separate fields, so a caller
        ''' must set whichever one the receiving side reads.
        ''' </summary>
        Private isEOptionField As Integer

        ''' <summary>
        ''' UpperLimit and Lowerlimit are strings, so they can hold text the Decimal bounds cannot,
        ''' and nothing here parses them. A Nothing string is left out of the serialized XML and
        ''' reads back as Nothing.
        ''' </summary>
        Private upperLimitField As String

        Private lowerlimitField As String

        ''' <summary>
        ''' The fifth option has HTML, image, image-indicator and plain text fields just as options
        ''' one to four do, but they are declared apart from the others. Adding a field for one
        ''' option means adding it for each of the rest by hand.
        ''' </summary>
        Private htmlAnswer5Field As String

        Private imgAnswer5Field As String

        ''' <summary>
        ''' Image indicators are Short, not Boolean, so values other than 0 and 1 are stored
        ''' unchanged. No member ties IsAnswer5Img to whether ImgAnswer5 holds anything.
        ''' </summary>
        Private isAnswer5ImgField As Short

        Private answer5Field As String

        ''' <summary>
        ''' IsPara is an Integer and ParaID a Long. Nothing requires ParaID to be non-zero when
        ''' IsPara is set, or ParaDetails to be filled.
        ''' </summary>
        Private isParaField As Integer

        Private paraIDField As Long

        ''' <summary>
        ''' Second Decimal bound pair, stored apart from NumAnsLower and NumAnsUpper. Both pairs
        ''' travel in the XML, so a reader must choose which pair it uses.
        ''' </summary>
        Private numAnswerLowerField As Decimal

        Private numAnswerUpperField As Decimal

        ''' <summary>
        ''' SubjectID and TopicID are Long here but Integer in TopicENT, SubjectENT,
        ''' QuestionExplainationENT and QuestionContent. Copying from this class into those needs an
        ''' explicit narrowing conversion.
        ''' </summary>
        Private subjectIDField As Long

        Private topicIDField As Long

        ''' <summary>
        ''' Question, Explanation and Answer1 to Answer4 hold plain strings alongside the Html and
        ''' Img strings of the same names. The three forms are stored independently, and none is
        ''' rebuilt from another.
        ''' </summary>
        Private questionField As String

        ''' <summary>
        ''' Counter is an Integer present in four of the data classes. It is only stored and is
        ''' never incremented by any member of this file.
        ''' </summary>
        Private counterField As Integer

        ''' <summary>
        ''' IsDemo, IsIMP, IsEnable, IsNumeric and IsEOpt are Boolean and default to False. A record
        ''' read from XML that lacks these elements reports them as False rather than unknown.
        ''' </summary>
        Private isDemoField As Boolean

        Private answer1Field As String

        Private answer2Field As String

        Private answer3Field As String

        Private answer4Field As String

        Private explanationField As String

        ''' <summary>
        ''' Mark is Integer, so fractional marks belong in ObtainedMark. Assigning a Decimal 1.5 to
        ''' Mark through CInt yields 2 by banker's rounding.
        ''' </summary>
        Private markField As Integer

        Private isIMPField As Boolean

        Private isEnableField As Boolean

        Private isNumericField As Boolean

        Private isEOptField As Boolean

        ''' <summary>
        ''' IsPublic is an Integer here and in QuestionExplainationENT, unlike the Boolean flags
        ''' around it, so any integer value is accepted and sent.
        ''' </summary>
        Private isPublicField As Integer

        ''' <summary>
        ''' AddedByName and EnabledByName are display strings with no identifier field in this class
        ''' kept in step with them.
        ''' </summary>
        Private addedByNameField As String

        Private enabledByNameField As String

        ''' <summary>
        ''' IsDefaultGroup is an Integer kept apart from GroupID, and setting GroupID does not
        ''' change it.
        ''' </summary>
        Private isDefaultGroupField As Integer

        ''' <summary>
        ''' Each Is...Img Short pairs with an Img string only by name. Adding an option means adding
        ''' both fields and both properties, since nothing links them.
        ''' </summary>
        Private isQuestionImgField As Short

        Private isAnswer1ImgField As Short

        Private isAnswer2ImgField As Short

        Private isAnswer3ImgField As Short

        Private isAnswer4ImgField As Short

        Private isExplanationImgField As Short

        ''' <summary>
        ''' IsAddedByYou and IsAddedByAdmin are two separate Booleans. Nothing here makes them
        ''' exclusive, so both may be True, or both False, at once.
        ''' </summary>
        Private isAddedByYouField As Boolean

        Private isAddedByAdminField As Boolean

        Private subjectNameField As String

        Private topicNameField As String

        ''' <summary>
        ''' Img strings are stored as received. This class neither loads nor checks the content they
        ''' refer to.
        ''' </summary>
        Private imgQuestionField As String

        Private imgAnswer1Field As String

        Private imgAnswer2Field As String

        Private imgAnswer3Field As String

        Private imgAnswer4Field As String

        Private imgExplanationField As String

        ''' <summary>
        ''' Html strings are kept verbatim. XmlSerializer escapes characters such as &lt; and &amp;
        ''' when writing and restores them on reading, so markup survives the round trip as text.
        ''' </summary>
        Private htmlQuestionField As String

        Private htmlAnswer1Field As String

        Private htmlAnswer2Field As String

        Private htmlAnswer3Field As String

        Private htmlAnswer4Field As String

        Private htmlExplanationField As String

        ''' <summary>
        ''' IsResolve is an Integer, StatusID a Short and StatusName a String. The three are set
        ''' independently, so their values can disagree without any error.
        ''' </summary>
        Private isResolveField As Integer

        Private questionDoubtDetailField As String

        ''' <summary>
        ''' TAComments and TACommentsRTF are two independent strings. No conversion between them
        ''' happens here, so updating one leaves the other unchanged.
        ''' </summary>
        Private tACommentsField As String

        Private statusIDField As Short

        Private statusNameField As String

        ''' <summary>
        ''' StatusUpdateDate and QueryDate are non-nullable Date, so a missing element leaves
        ''' Date.MinValue. Code testing for an unset date must compare against that value, unlike
        ''' EventActivityGroupENT.DeletedDateTime, which is Nullable.
        ''' </summary>
        Private statusUpdateDateField As Date

        Private collegeNameField As String

        ''' <summary>
        ''' ContactNo is a String, so leading zeros and symbols such as + are kept exactly as set,
        ''' which a numeric type would lose.
        ''' </summary>
        Private contactNoField As String

        Private stateNameField As String

        ''' <summary>
        ''' CityName and CitiesName are separate strings with no link between them. A reader must
        ''' use the one the sender fills.
        ''' </summary>
        Private cityNameField As String

        Private citiesNameField As String

        ''' <summary>
        ''' DesignationID is an Integer and DesignationName a String. The name is not looked up from
        ''' the ID here.
        ''' </summary>
        Private designationIDField As Integer

        Private designationNameField As String

        ''' <summary>
        ''' UserName, FirstName and LastName are stored separately, and no combined name is built
        ''' from them in this class.
        ''' </summary>
        Private userNameField As String

        Private firstNameField As String

        Private lastNameField As String

        ''' <summary>
        ''' ResolvedByName pairs by name with the Long ResolvedBy near the end of the class, but the
        ''' two are set independently.
        ''' </summary>
        Private resolvedByNameField As String

        Private userTypeNameField As String

        Private companyIDField As Long

        Private companyNameField As String

        Private tACommentsRTFField As String

        ''' <summary>
        ''' XmlSerializer writes a Date with a time-zone offset that follows its Kind. The same
        ''' instant held as Local or as Utc therefore produces different text in the XML.
        ''' </summary>
        Private queryDateField As Date

        Private resolvedByField As Long

        ''' <summary>
        ''' QDID is a Long with no relation enforced to QuestionNo, QuestionUniqueID or UserID.
        ''' </summary>
        Private qDIDField As Long

        ''' <summary>
        ''' Every property in this class has this shape: the getter returns the backing field and
        ''' the setter overwrites it. There is no validation, notification or side effect, so the
        ''' order in which properties are assigned never matters.
        ''' </summary>
        Public Property QuestionNo() As Long
            Get
                Return Me.questionNoField
            End Get
            Set(ByVal value As Long)
                Me.questionNoField = value
            End Set
        End Property

        Public Property QuestionUniqueID() As Long
            Get
                Return Me.questionUniqueIDField
            End Get
            Set(ByVal value As Long)
                Me.questionUniqueIDField = value
            End Set
        End Property

        Public Property Section() As Integer
            Get
                Return Me.sectionField
            End Get
            Set(ByVal value As Integer)
                Me.sectionField = value
            End Set
        End Property

        Public Property ObtainedMark() As Decimal
            Get
                Return Me.obtainedMarkField
            End Get
            Set(ByVal value As Decimal)
                Me.obtainedMarkField = value
            End Set
        End Property

        Public Property AnswerNumeric() As String
            Get
                Return Me.answerNumericField
            End Get
            Set(ByVal value As String)
                Me.answerNumericField = value
            End Set
        End Property

        ''' <summary>
        ''' UserID is Long in every data class of this file that declares it, so user identifiers
        ''' copy between them without conversion.
        ''' </summary>
        Public Property UserID() As Long
            Get
                Return Me.userIDField
            End Get
            Set(ByVal value As Long)
                Me.userIDField = value
            End Set
        End Property

        Public Property OptionCount() As Integer
            Get
                Return Me.optionCountField
            End Get
            Set(ByVal value As Integer)
                Me.optionCountField = value
            End Set
        End Property

        Public Property ExplanationFlag() As Integer
            Get
                Return Me.explanationFlagField
            End Get
            Set(ByVal value As Integer)
                Me.explanationFlagField = value
            End Set
        End Property

        Public Property CorrectFlag() As Integer
            Get
                Return Me.correctFlagField
            End Get
            Set(ByVal value As Integer)
                Me.correctFlagField = value
            End Set
        End Property

        Public Property CorrectAnswerOption() As Integer
            Get
                Return Me.correctAnswerOptionField
            End Get
            Set(ByVal value As Integer)
                Me.correctAnswerOptionField = value
            End Set
        End Property

        Public Property SubmitedAns() As Integer
            Get
                Return Me.submitedAnsField
            End Get
            Set(ByVal value As Integer)
                Me.submitedAnsField = value
            End Set
        End Property

        Public Property SubmitedAnsNumeric() As Decimal
            Get
                Return Me.submitedAnsNumericField
            End Get
            Set(ByVal value As Decimal)
                Me.submitedAnsNumericField = value
            End Set
        End Property

        Public Property StreamID() As Integer
            Get
                Return Me.streamIDField
            End Get
            Set(ByVal value As Integer)
                Me.streamIDField = value
            End Set
        End Property

        Public Property UserTypeID() As Integer
            Get
                Return Me.userTypeIDField
            End Get
            Set(ByVal value As Integer)
                Me.userTypeIDField = value
            End Set
        End Property

        Public Property GroupID() As Long
            Get
                Return Me.groupIDField
            End Get
            Set(ByVal value As Long)
                Me.groupIDField = value
            End Set
        End Property

        Public Property IsNum() As Integer
            Get
                Return Me.isNumField
            End Get
            Set(ByVal value As Integer)
                Me.isNumField = value
            End Set
        End Property

        Public Property QuestationMark() As Integer
            Get
                Return Me.questationMarkField
            End Get
            Set(ByVal value As Integer)
                Me.questationMarkField = value
            End Set
        End Property

        Public Property QuestionCount() As Long
            Get
                Return Me.questionCountField
            End Get
            Set(ByVal value As Long)
                Me.questionCountField = value
            End Set
        End Property

        Public Property SessionID() As Long
            Get
                Return Me.sessionIDField
            End Get
            Set(ByVal value As Long)
                Me.sessionIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Property type Short must match the field, and XmlSerializer writes it as a short
        ''' element, so a value above 32767 from the sender fails to deserialize.
        ''' </summary>
        Public Property QuestionVisited() As Short
            Get
                Return Me.questionVisitedField
            End Get
            Set(ByVal value As Short)
                Me.questionVisitedField = value
            End Set
        End Property

        Public Property GivenAns() As Long
            Get
                Return Me.givenAnsField
            End Get
            Set(ByVal value As Long)
                Me.givenAnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Serializes under the single-letter element name A, taken straight from the property
        ''' name, as do B, C, D and E.
        ''' </summary>
        Public Property A() As Boolean
            Get
                Return Me.aField
            End Get
            Set(ByVal value As Boolean)
                Me.aField = value
            End Set
        End Property

        Public Property B() As Boolean
            Get
                Return Me.bField
            End Get
            Set(ByVal value As Boolean)
                Me.bField = value
            End Set
        End Property

        Public Property C() As Boolean
            Get
                Return Me.cField
            End Get
            Set(ByVal value As Boolean)
                Me.cField = value
            End Set
        End Property

        Public Property D() As Boolean
            Get
                Return Me.dField
            End Get
            Set(ByVal value As Boolean)
                Me.dField = value
            End Set
        End Property

        Public Property E() As Boolean
            Get
                Return Me.eField
            End Get
            Set(ByVal value As Boolean)
                Me.eField = value
            End Set
        End Property

        Public Property QcorrectFlag() As Integer
            Get
                Return Me.qcorrectFlagField
            End Get
            Set(ByVal value As Integer)
                Me.qcorrectFlagField = value
            End Set
        End Property

        Public Property MarkStatus() As Integer
            Get
                Return Me.markStatusField
            End Get
            Set(ByVal value As Integer)
                Me.markStatusField = value
            End Set
        End Property

        Public Property TotalMark() As Long
            Get
                Return Me.totalMarkField
            End Get
            Set(ByVal value As Long)
                Me.totalMarkField = value
            End Set
        End Property

        Public Property NumAnsUpper() As Decimal
            Get
                Return Me.numAnsUpperField
            End Get
            Set(ByVal value As Decimal)
                Me.numAnsUpperField = value
            End Set
        End Property

        Public Property NumAnsLower() As Decimal
            Get
                Return Me.numAnsLowerField
            End Get
            Set(ByVal value As Decimal)
                Me.numAnsLowerField = value
            End Set
        End Property

        Public Property CollegeID() As Long
            Get
                Return Me.collegeIDField
            End Get
            Set(ByVal value As Long)
                Me.collegeIDField = value
            End Set
        End Property

        Public Property ParaDetails() As String
            Get
                Return Me.paraDetailsField
            End Get
            Set(ByVal value As String)
                Me.paraDetailsField = value
            End Set
        End Property

        Public Property ParaDetailsplain() As String
            Get
                Return Me.paraDetailsplainField
            End Get
            Set(ByVal value As String)
                Me.paraDetailsplainField = value
            End Set
        End Property

        Public Property IsEOption() As Integer
            Get
                Return Me.isEOptionField
            End Get
            Set(ByVal value As Integer)
                Me.isEOptionField = value
            End Set
        End Property

        Public Property UpperLimit() As String
            Get
                Return Me.upperLimitField
            End Get
            Set(ByVal value As String)
                Me.upperLimitField = value
            End Set
        End Property

        Public Property Lowerlimit() As String
            Get
                Return Me.lowerlimitField
            End Get
            Set(ByVal value As String)
                Me.lowerlimitField = value
            End Set
        End Property

        Public Property HtmlAnswer5() As String
            Get
                Return Me.htmlAnswer5Field
            End Get
            Set(ByVal value As String)
                Me.htmlAnswer5Field = value
            End Set
        End Property

        Public Property ImgAnswer5() As String
            Get
                Return Me.imgAnswer5Field
            End Get
            Set(ByVal value As String)
                Me.imgAnswer5Field = value
            End Set
        End Property

        Public Property IsAnswer5Img() As Short
            Get
                Return Me.isAnswer5ImgField
            End Get
            Set(ByVal value As Short)
                Me.isAnswer5ImgField = value
            End Set
        End Property

        Public Property Answer5() As String
            Get
                Return Me.answer5Field
            End Get
            Set(ByVal value As String)
                Me.answer5Field = value
            End Set
        End Property

        Public Property IsPara() As Integer
            Get
                Return Me.isParaField
            End Get
            Set(ByVal value As Integer)
                Me.isParaField = value
            End Set
        End Property

        Public Property ParaID() As Long
            Get
                Return Me.paraIDField
            End Get
            Set(ByVal value As Long)
                Me.paraIDField = value
            End Set
        End Property

        Public Property NumAnswerLower() As Decimal
            Get
                Return Me.numAnswerLowerField
            End Get
            Set(ByVal value As Decimal)
                Me.numAnswerLowerField = value
            End Set
        End Property

        Public Property NumAnswerUpper() As Decimal
            Get
                Return Me.numAnswerUpperField
            End Get
            Set(ByVal value As Decimal)
                Me.numAnswerUpperField = value
            End Set
        End Property

        Public Property SubjectID() As Long
            Get
                Return Me.subjectIDField
            End Get
            Set(ByVal value As Long)
                Me.subjectIDField = value
            End Set
        End Property

        Public Property TopicID() As Long
            Get
                Return Me.topicIDField
            End Get
            Set(ByVal value As Long)
                Me.topicIDField = value
            End Set
        End Property

        Public Property Question() As String
            Get
                Return Me.questionField
            End Get
            Set(ByVal value As String)
                Me.questionField = value
            End Set
        End Property

        Public Property Counter() As Integer
            Get
                Return Me.counterField
            End Get
            Set(ByVal value As Integer)
                Me.counterField = value
            End Set
        End Property

        Public Property IsDemo() As Boolean
            Get
                Return Me.isDemoField
            End Get
            Set(ByVal value As Boolean)
                Me.isDemoField = value
            End Set
        End Property

        Public Property Answer1() As String
            Get
                Return Me.answer1Field
            End Get
            Set(ByVal value As String)
                Me.answer1Field = value
            End Set
        End Property

        Public Property Answer2() As String
            Get
                Return Me.answer2Field
            End Get
            Set(ByVal value As String)
                Me.answer2Field = value
            End Set
        End Property

        Public Property Answer3() As String
            Get
                Return Me.answer3Field
            End Get
            Set(ByVal value As String)
                Me.answer3Field = value
            End Set
        End Property

        Public Property Answer4() As String
            Get
                Return Me.answer4Field
            End Get
            Set(ByVal value As String)
                Me.answer4Field = value
            End Set
        End Property

        Public Property Explanation() As String
            Get
                Return Me.explanationField
            End Get
            Set(ByVal value As String)
                Me.explanationField = value
            End Set
        End Property

        Public Property Mark() As Integer
            Get
                Return Me.markField
            End Get
            Set(ByVal value As Integer)
                Me.markField = value
            End Set
        End Property

        Public Property IsIMP() As Boolean
            Get
                Return Me.isIMPField
            End Get
            Set(ByVal value As Boolean)
                Me.isIMPField = value
            End Set
        End Property

        Public Property IsEnable() As Boolean
            Get
                Return Me.isEnableField
            End Get
            Set(ByVal value As Boolean)
                Me.isEnableField = value
            End Set
        End Property

        Public Property IsNumeric() As Boolean
            Get
                Return Me.isNumericField
            End Get
            Set(ByVal value As Boolean)
                Me.isNumericField = value
            End Set
        End Property

        Public Property IsEOpt() As Boolean
            Get
                Return Me.isEOptField
            End Get
            Set(ByVal value As Boolean)
                Me.isEOptField = value
            End Set
        End Property

        Public Property IsPublic() As Integer
            Get
                Return Me.isPublicField
            End Get
            Set(ByVal value As Integer)
                Me.isPublicField = value
            End Set
        End Property

        Public Property AddedByName() As String
            Get
                Return Me.addedByNameField
            End Get
            Set(ByVal value As String)
                Me.addedByNameField = value
            End Set
        End Property

        Public Property EnabledByName() As String
            Get
                Return Me.enabledByNameField
            End Get
            Set(ByVal value As String)
                Me.enabledByNameField = value
            End Set
        End Property

        Public Property IsDefaultGroup() As Integer
            Get
                Return Me.isDefaultGroupField
            End Get
            Set(ByVal value As Integer)
                Me.isDefaultGroupField = value
            End Set
        End Property

        Public Property IsQuestionImg() As Short
            Get
                Return Me.isQuestionImgField
            End Get
            Set(ByVal value As Short)
                Me.isQuestionImgField = value
            End Set
        End Property

        Public Property IsAnswer1Img() As Short
            Get
                Return Me.isAnswer1ImgField
            End Get
            Set(ByVal value As Short)
                Me.isAnswer1ImgField = value
            End Set
        End Property

        Public Property IsAnswer2Img() As Short
            Get
                Return Me.isAnswer2ImgField
            End Get
            Set(ByVal value As Short)
                Me.isAnswer2ImgField = value
            End Set
        End Property

        Public Property IsAnswer3Img() As Short
            Get
                Return Me.isAnswer3ImgField
            End Get
            Set(ByVal value As Short)
                Me.isAnswer3ImgField = value
            End Set
        End Property

        Public Property IsAnswer4Img() As Short
            Get
                Return Me.isAnswer4ImgField
            End Get
            Set(ByVal value As Short)
                Me.isAnswer4ImgField = value
            End Set
        End Property

        Public Property IsExplanationImg() As Short
            Get
                Return Me.isExplanationImgField
            End Get
            Set(ByVal value As Short)
                Me.isExplanationImgField = value
            End Set
        End Property

        Public Property IsAddedByYou() As Boolean
            Get
                Return Me.isAddedByYouField
            End Get
            Set(ByVal value As Boolean)
                Me.isAddedByYouField = value
            End Set
        End Property

        Public Property IsAddedByAdmin() As Boolean
            Get
                Return Me.isAddedByAdminField
            End Get
            Set(ByVal value As Boolean)
                Me.isAddedByAdminField = value
            End Set
        End Property

        Public Property SubjectName() As String
            Get
                Return Me.subjectNameField
            End Get
            Set(ByVal value As String)
                Me.subjectNameField = value
            End Set
        End Property

        Public Property TopicName() As String
            Get
                Return Me.topicNameField
            End Get
            Set(ByVal value As String)
                Me.topicNameField = value
            End Set
        End Property

        Public Property ImgQuestion() As String
            Get
                Return Me.imgQuestionField
            End Get
            Set(ByVal value As String)
                Me.imgQuestionField = value
            End Set
        End Property

        Public Property ImgAnswer1() As String
            Get
                Return Me.imgAnswer1Field
            End Get
            Set(ByVal value As String)
                Me.imgAnswer1Field = value
            End Set
        End Property

        Public Property ImgAnswer2() As String
            Get
                Return Me.imgAnswer2Field
            End Get
            Set(ByVal value As String)
                Me.imgAnswer2Field = value
            End Set
        End Property

        Public Property ImgAnswer3() As String
            Get
                Return Me.imgAnswer3Field
            End Get
            Set(ByVal value As String)
                Me.imgAnswer3Field = value
            End Set
        End Property

        Public Property ImgAnswer4() As String
            Get
                Return Me.imgAnswer4Field
            End Get
            Set(ByVal value As String)
                Me.imgAnswer4Field = value
            End Set
        End Property

        Public Property ImgExplanation() As String
            Get
                Return Me.imgExplanationField
            End Get
            Set(ByVal value As String)
                Me.imgExplanationField = value
            End Set
        End Property

        Public Property HtmlQuestion() As String
            Get
                Return Me.htmlQuestionField
            End Get
            Set(ByVal value As String)
                Me.htmlQuestionField = value
            End Set
        End Property

        Public Property HtmlAnswer1() As String
            Get
                Return Me.htmlAnswer1Field
            End Get
            Set(ByVal value As String)
                Me.htmlAnswer1Field = value
            End Set
        End Property

        Public Property HtmlAnswer2() As String
            Get
                Return Me.htmlAnswer2Field
            End Get
            Set(ByVal value As String)
                Me.htmlAnswer2Field = value
            End Set
        End Property

        Public Property HtmlAnswer3() As String
            Get
                Return Me.htmlAnswer3Field
            End Get
            Set(ByVal value As String)
                Me.htmlAnswer3Field = value
            End Set
        End Property

        Public Property HtmlAnswer4() As String
            Get
                Return Me.htmlAnswer4Field
            End Get
            Set(ByVal value As String)
                Me.htmlAnswer4Field = value
            End Set
        End Property

        Public Property HtmlExplanation() As String
            Get
                Return Me.htmlExplanationField
            End Get
            Set(ByVal value As String)
                Me.htmlExplanationField = value
            End Set
        End Property

        Public Property IsResolve() As Integer
            Get
                Return Me.isResolveField
            End Get
            Set(ByVal value As Integer)
                Me.isResolveField = value
            End Set
        End Property

        Public Property QuestionDoubtDetail() As String
            Get
                Return Me.questionDoubtDetailField
            End Get
            Set(ByVal value As String)
                Me.questionDoubtDetailField = value
            End Set
        End Property

        Public Property TAComments() As String
            Get
                Return Me.tACommentsField
            End Get
            Set(ByVal value As String)
                Me.tACommentsField = value
            End Set
        End Property

        ''' <summary>
        ''' With Option Strict On, an Integer argument needs an explicit CShort before it reaches
        ''' this setter, and CShort throws OverflowException above 32767.
        ''' </summary>
        Public Property StatusID() As Short
            Get
                Return Me.statusIDField
            End Get
            Set(ByVal value As Short)
                Me.statusIDField = value
            End Set
        End Property

        Public Property StatusName() As String
            Get
                Return Me.statusNameField
            End Get
            Set(ByVal value As String)
                Me.statusNameField = value
            End Set
        End Property

        Public Property StatusUpdateDate() As Date
            Get
                Return Me.statusUpdateDateField
            End Get
            Set(ByVal value As Date)
                Me.statusUpdateDateField = value
            End Set
        End Property

        Public Property CollegeName() As String
            Get
                Return Me.collegeNameField
            End Get
            Set(ByVal value As String)
                Me.collegeNameField = value
            End Set
        End Property

        Public Property ContactNo() As String
            Get
                Return Me.contactNoField
            End Get
            Set(ByVal value As String)
                Me.contactNoField = value
            End Set
        End Property

        Public Property StateName() As String
            Get
                Return Me.stateNameField
            End Get
            Set(ByVal value As String)
                Me.stateNameField = value
            End Set
        End Property

        Public Property CityName() As String
            Get
                Return Me.cityNameField
            End Get
            Set(ByVal value As String)
                Me.cityNameField = value
            End Set
        End Property

        Public Property CitiesName() As String
            Get
                Return Me.citiesNameField
            End Get
            Set(ByVal value As String)
                Me.citiesNameField = value
            End Set
        End Property

        Public Property DesignationID() As Integer
            Get
                Return Me.designationIDField
            End Get
            Set(ByVal value As Integer)
                Me.designationIDField = value
            End Set
        End Property

        Public Property DesignationName() As String
            Get
                Return Me.designationNameField
            End Get
            Set(ByVal value As String)
                Me.designationNameField = value
            End Set
        End Property

        Public Property UserName() As String
            Get
                Return Me.userNameField
            End Get
            Set(ByVal value As String)
                Me.userNameField = value
            End Set
        End Property

        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set(ByVal value As String)
                Me.firstNameField = value
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(ByVal value As String)
                Me.lastNameField = value
            End Set
        End Property

        Public Property ResolvedByName() As String
            Get
                Return Me.resolvedByNameField
            End Get
            Set(ByVal value As String)
                Me.resolvedByNameField = value
            End Set
        End Property

        Public Property UserTypeName() As String
            Get
                Return Me.userTypeNameField
            End Get
            Set(ByVal value As String)
                Me.userTypeNameField = value
            End Set
        End Property

        Public Property CompanyID() As Long
            Get
                Return Me.companyIDField
            End Get
            Set(ByVal value As Long)
                Me.companyIDField = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set(ByVal value As String)
                Me.companyNameField = value
            End Set
        End Property

        Public Property TACommentsRTF() As String
            Get
                Return Me.tACommentsRTFField
            End Get
            Set(ByVal value As String)
                Me.tACommentsRTFField = value
            End Set
        End Property

        Public Property QueryDate() As Date
            Get
                Return Me.queryDateField
            End Get
            Set(ByVal value As Date)
                Me.queryDateField = value
            End Set
        End Property

        Public Property ResolvedBy() As Long
            Get
                Return Me.resolvedByField
            End Get
            Set(ByVal value As Long)
                Me.resolvedByField = value
            End Set
        End Property

        ''' <summary>
        ''' No XmlElementAttribute appears in this class, so every element name, including QDID, is
        ''' fixed by the property name.
        ''' </summary>
        Public Property QDID() As Long
            Get
                Return Me.qDIDField
            End Get
            Set(ByVal value As Long)
                Me.qDIDField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds a topic's identity and name under a subject, with update and deletion audit fields, a
    ''' summary in text and image form, and two arrays of linked friend and group records. It only
    ''' stores values. Its arrays are kept by reference, so changes made through one holder show
    ''' through every other reference to the same array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://exam-prep.example/")>  _
    Public Class TopicENT

        Private subjectIDField As Integer

        ''' <summary>
        ''' TopicID is Integer, matching QuestionExplainationENT and QuestionContent, so topic
        ''' identifiers copy among these three directly.
        ''' </summary>
        Private topicIDField As Integer

        Private topicNameField As String

        Private userIDField As Long

        Private counterField As Integer

        Private collegeIDField As Integer

        ''' <summary>
        ''' XmlSerializer writes each array as a wrapper element with one child per item and omits
        ''' the element when the array is Nothing. A reader then sees Nothing rather than an empty
        ''' array when no items were sent.
        ''' </summary>
        Private listEventActivityFriendsField() As EventActivityFriendENT

        Private listEventActivityGroupsField() As EventActivityGroupENT

        Private groupIDField As Long

        Private sectionField As Integer

        Private streamIDField As Integer

        ''' <summary>
        ''' HostIp is a plain String with no format check, so any text, including Nothing, is kept.
        ''' </summary>
        Private hostIpField As String

        ''' <summary>
        ''' IsDeleted is Boolean here and in SubjectENT but Integer in EventActivityGroupENT.
        ''' Converting between them with CBool maps 0 to False and any other integer to True.
        ''' </summary>
        Private isDeletedField As Boolean

        Private updatedByField As Long

        ''' <summary>
        ''' UpdatedDate and DeletedDateTime are non-nullable. A record with IsDeleted False still
        ''' carries DeletedDateTime, Date.MinValue by default, and sends it in the XML.
        ''' </summary>
        Private updatedDateField As Date

        Private deletedDateTimeField As Date

        Private userTypeIDField As Integer

        ''' <summary>
        ''' Summary, ImgSummary and IsImgSummary follow the same text, image and Short indicator
        ''' pattern as the question fields in QueryResolveENT, each set on its own.
        ''' </summary>
        Private summaryField As String

        Private imgSummaryField As String

        Private isImgSummaryField As Short

        ''' <summary>
        ''' A new field needs both a private field and a public read/write property, because
        ''' XmlSerializer skips private fields and read-only properties.
        ''' </summary>
        Public Property SubjectID() As Integer
            Get
                Return Me.subjectIDField
            End Get
            Set(ByVal value As Integer)
                Me.subjectIDField = value
            End Set
        End Property

        Public Property TopicID() As Integer
            Get
                Return Me.topicIDField
            End Get
            Set(ByVal value As Integer)
                Me.topicIDField = value
            End Set
        End Property

        Public Property TopicName() As String
            Get
                Return Me.topicNameField
            End Get
            Set(ByVal value As String)
                Me.topicNameField = value
            End Set
        End Property

        Public Property UserID() As Long
            Get
                Return Me.userIDField
            End Get
            Set(ByVal value As Long)
                Me.userIDField = value
            End Set
        End Property

        Public Property Counter() As Integer
            Get
                Return Me.counterField
            End Get
            Set(ByVal value As Integer)
                Me.counterField = value
            End Set
        End Property

        Public Property CollegeID() As Integer
            Get
                Return Me.collegeIDField
            End Get
            Set(ByVal value As Integer)
                Me.collegeIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored array itself, so a caller that edits an element changes what this
        ''' object serializes next.
        ''' </summary>
        Public Property ListEventActivityFriends() As EventActivityFriendENT()
            Get
                Return Me.listEventActivityFriendsField
            End Get
            Set(ByVal value() As EventActivityFriendENT)
                Me.listEventActivityFriendsField = value
            End Set
        End Property

        Public Property ListEventActivityGroups() As EventActivityGroupENT()
            Get
                Return Me.listEventActivityGroupsField
            End Get
            Set(ByVal value() As EventActivityGroupENT)
                Me.listEventActivityGroupsField = value
            End Set
        End Property

        Public Property GroupID() As Long
            Get
                Return Me.groupIDField
            End Get
            Set(ByVal value As Long)
                Me.groupIDField = value
            End Set
        End Property

        Public Property Section() As Integer
            Get
                Return Me.sectionField
            End Get
            Set(ByVal value As Integer)
                Me.sectionField = value
            End Set
        End Property

        Public Property StreamID() As Integer
            Get
                Return Me.streamIDField
            End Get
            Set(ByVal value As Integer)
                Me.streamIDField = value
            End Set
        End Property

        Public Property HostIp() As String
            Get
                Return Me.hostIpField
            End Get
            Set(ByVal value As String)
                Me.hostIpField = value
            End Set
        End Property

        Public Property IsDeleted() As Boolean
            Get
                Return Me.isDeletedField
            End Get
            Set(ByVal value As Boolean)
                Me.isDeletedField = value
            End Set
        End Property

        Public Property UpdatedBy() As Long
            Get
                Return Me.updatedByField
            End Get
            Set(ByVal value As Long)
                Me.updatedByField = value
            End Set
        End Property

        Public Property UpdatedDate() As Date
            Get
                Return Me.updatedDateField
            End Get
            Set(ByVal value As Date)
                Me.updatedDateField = value
            End Set
        End Property

        Public Property DeletedDateTime() As Date
            Get
                Return Me.deletedDateTimeField
            End Get
            Set(ByVal value As Date)
                Me.deletedDateTimeField = value
            End Set
        End Property

        Public Property UserTypeID() As Integer
            Get
                Return Me.userTypeIDField
            End Get
            Set(ByVal value As Integer)
                Me.userTypeIDField = value
            End Set
        End Property

        Public Property Summary() As String
            Get
                Return Me.summaryField
            End Get
            Set(ByVal value As String)
                Me.summaryField = value
            End Set
        End Property

        Public Property ImgSummary() As String
            Get
                Return Me.imgSummaryField
            End Get
            Set(ByVal value As String)
                Me.imgSummaryField = value
            End Set
        End Property

        Public Property IsImgSummary() As Short
            Get
                Return Me.isImgSummaryField
            End Get
            Set(ByVal value As Short)
                Me.isImgSummaryField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Links an event activity to a group by their Long identifiers, with a deletion marker, an
    ''' optional deletion time and a stream identifier. TopicENT, SubjectENT and
    ''' QuestionExplainationENT hold arrays of this type, so changing its properties alters the XML
    ''' of those three as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://exam-prep.example/")>  _
    Public Class EventActivityGroupENT

        Private eventActivityGroupIDField As Long

        Private eventActivityIDField As Long

        Private groupIDField As Long

        ''' <summary>
        ''' IsDeleted is an Integer here, not Boolean as in TopicENT and SubjectENT, so values such
        ''' as 2 or -1 are accepted and sent unchanged.
        ''' </summary>
        Private isDeletedField As Integer

        ''' <summary>
        ''' Nullable(Of Date) lets this class express that there is no deletion time at all, instead
        ''' of falling back to Date.MinValue as the Date fields of the other classes do.
        ''' </summary>
        Private deletedDateTimeField As Nullable(Of Date)

        Private streamIDField As Integer

        ''' <summary>
        ''' All three identifiers are Long, and GroupID matches the Long GroupID of the other
        ''' classes, so no narrowing is needed when copying it.
        ''' </summary>
        Public Property EventActivityGroupID() As Long
            Get
                Return Me.eventActivityGroupIDField
            End Get
            Set(ByVal value As Long)
                Me.eventActivityGroupIDField = value
            End Set
        End Property

        Public Property EventActivityID() As Long
            Get
                Return Me.eventActivityIDField
            End Get
            Set(ByVal value As Long)
                Me.eventActivityIDField = value
            End Set
        End Property

        Public Property GroupID() As Long
            Get
                Return Me.groupIDField
            End Get
            Set(ByVal value As Long)
                Me.groupIDField = value
            End Set
        End Property

        Public Property IsDeleted() As Integer
            Get
                Return Me.isDeletedField
            End Get
            Set(ByVal value As Integer)
                Me.isDeletedField = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=True makes XmlSerializer write an element marked xsi:nil when there is no
        ''' date, and read that marker back as a Nullable without a value. An element missing
        ''' entirely also leaves Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property DeletedDateTime() As Nullable(Of Date)
            Get
                ' Callers must check HasValue before reading Value, since Value on an empty
                ' Nullable throws InvalidOperationException.
                Return Me.deletedDateTimeField
            End Get
            Set(ByVal value As Nullable(Of Date))
                Me.deletedDateTimeField = value
            End Set
        End Property

        Public Property StreamID() As Integer
            Get
                Return Me.streamIDField
            End Get
            Set(ByVal value As Integer)
                Me.streamIDField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds a subject's identity and name with the same audit, group, stream and linked-array
    ''' fields as TopicENT, minus the topic and summary values. Values are stored as given, so
    ''' IsDeleted and DeletedDateTime are not kept consistent with each other here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://exam-prep.example/")>  _
    Public Class SubjectENT

        ''' <summary>
        ''' SubjectID is Integer, matching TopicENT, QuestionExplainationENT and QuestionContent, so
        ''' a subject identifier copies into those directly.
        ''' </summary>
        Private subjectIDField As Integer

        Private subjectNameField As String

        Private userIDField As Long

        Private counterField As Integer

        Private collegeIDField As Integer

        Private groupIDField As Long

        Private sectionField As Integer

        Private hostIpField As String

        ''' <summary>
        ''' Setting IsDeleted does not stamp DeletedDateTime or UpdatedDate, so each must be
        ''' assigned on its own.
        ''' </summary>
        Private isDeletedField As Boolean

        Private updatedByField As Long

        Private updatedDateField As Date

        Private deletedDateTimeField As Date

        ''' <summary>
        ''' StreamID is Integer in every class that declares it, so stream identifiers pass between
        ''' them without conversion.
        ''' </summary>
        Private streamIDField As Integer

        Private userTypeIDField As Integer

        ''' <summary>
        ''' Both arrays start as Nothing in a new instance, so iterating them without a Nothing
        ''' check throws NullReferenceException.
        ''' </summary>
        Private listEventActivityFriendsField() As EventActivityFriendENT

        Private listEventActivityGroupsField() As EventActivityGroupENT

        Public Property SubjectID() As Integer
            Get
                Return Me.subjectIDField
            End Get
            Set(ByVal value As Integer)
                Me.subjectIDField = value
            End Set
        End Property

        Public Property SubjectName() As String
            Get
                Return Me.subjectNameField
            End Get
            Set(ByVal value As String)
                Me.subjectNameField = value
            End Set
        End Property

        Public Property UserID() As Long
            Get
                Return Me.userIDField
            End Get
            Set(ByVal value As Long)
                Me.userIDField = value
            End Set
        End Property

        Public Property Counter() As Integer
            Get
                Return Me.counterField
            End Get
            Set(ByVal value As Integer)
                Me.counterField = value
            End Set
        End Property

        Public Property CollegeID() As Integer
            Get
                Return Me.collegeIDField
            End Get
            Set(ByVal value As Integer)
                Me.collegeIDField = value
            End Set
        End Property

        Public Property GroupID() As Long
            Get
                Return Me.groupIDField
            End Get
            Set(ByVal value As Long)
                Me.groupIDField = value
            End Set
        End Property

        Public Property Section() As Integer
            Get
                Return Me.sectionField
            End Get
            Set(ByVal value As Integer)
                Me.sectionField = value
            End Set
        End Property

        Public Property HostIp() As String
            Get
                Return Me.hostIpField
            End Get
            Set(ByVal value As String)
                Me.hostIpField = value
            End Set
        End Property

        Public Property IsDeleted() As Boolean
            Get
                Return Me.isDeletedField
            End Get
            Set(ByVal value As Boolean)
                Me.isDeletedField = value
            End Set
        End Property

        Public Property UpdatedBy() As Long
            Get
                Return Me.updatedByField
            End Get
            Set(ByVal value As Long)
                Me.updatedByField = value
            End Set
        End Property

        Public Property UpdatedDate() As Date
            Get
                Return Me.updatedDateField
            End Get
            Set(ByVal value As Date)
                Me.updatedDateField = value
            End Set
        End Property

        Public Property DeletedDateTime() As Date
            Get
                Return Me.deletedDateTimeField
            End Get
            Set(ByVal value As Date)
                Me.deletedDateTimeField = value
            End Set
        End Property

        Public Property StreamID() As Integer
            Get
                Return Me.streamIDField
            End Get
            Set(ByVal value As Integer)
                Me.streamIDField = value
            End Set
        End Property

        Public Property UserTypeID() As Integer
            Get
                Return Me.userTypeIDField
            End Get
            Set(ByVal value As Integer)
                Me.userTypeIDField = value
            End Set
        End Property

        Public Property ListEventActivityFriends() As EventActivityFriendENT()
            Get
                Return Me.listEventActivityFriendsField
            End Get
            Set(ByVal value() As EventActivityFriendENT)
                Me.listEventActivityFriendsField = value
            End Set
        End Property

        Public Property ListEventActivityGroups() As EventActivityGroupENT()
            Get
                Return Me.listEventActivityGroupsField
            End Get
            Set(ByVal value() As EventActivityGroupENT)
                Me.listEventActivityGroupsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the explanation for one question, in plain and HTML string form with an image
    ''' indicator. Alongside it sit the question's identity, subject, topic and stream, audit dates
    ''' and identifiers for adding, updating and enabling, visibility values, and linked friend and
    ''' group arrays. It stores values only, and nothing keeps its explanation in step with the
    ''' Explanation fields of QueryResolveENT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://exam-prep.example/")>  _
    Public Class QuestionExplainationENT

        ''' <summary>
        ''' AddedDate, UpdatedDate and EnabledDate are non-nullable. An instance whose EnabledDate
        ''' was never assigned still sends Date.MinValue for it.
        ''' </summary>
        Private addedDateField As Date

        Private updatedDateField As Date

        Private enabledDateField As Date

        ''' <summary>
        ''' UpdatedBy and EnabledBy are Long identifiers with no matching name fields here, unlike
        ''' the AddedByName and EnabledByName strings in QueryResolveENT.
        ''' </summary>
        Private updatedByField As Long

        Private enabledByField As Long

        Private questionNoField As Integer

        Private questionUniqueIDField As Long

        Private subjectIDField As Integer

        Private topicIDField As Integer

        Private questionField As String

        Private userIDField As Long

        Private counterField As Integer

        Private collegeIDField As Integer

        Private streamIDField As Integer

        Private isDemoField As Boolean

        ''' <summary>
        ''' Explanation and HTMLExplanation are independent. The property spelled HTMLExplanation
        ''' serializes under that exact casing, unlike HtmlExplanation in QueryResolveENT, and XML
        ''' element names are case-sensitive.
        ''' </summary>
        Private explanationField As String

        Private hTMLExplanationField As String

        Private sectionField As Integer

        Private isPublicField As Integer

        Private listEventActivityFriendsField() As EventActivityFriendENT

        Private listEventActivityGroupsField() As EventActivityGroupENT

        Private groupIDField As Long

        ''' <summary>
        ''' IsExplanationImg is Short as in QueryResolveENT, so values move between the two classes
        ''' without conversion.
        ''' </summary>
        Private isExplanationImgField As Short

        Public Property AddedDate() As Date
            Get
                Return Me.addedDateField
            End Get
            Set(ByVal value As Date)
                Me.addedDateField = value
            End Set
        End Property

        Public Property UpdatedDate() As Date
            Get
                Return Me.updatedDateField
            End Get
            Set(ByVal value As Date)
                Me.updatedDateField = value
            End Set
        End Property

        Public Property EnabledDate() As Date
            Get
                Return Me.enabledDateField
            End Get
            Set(ByVal value As Date)
                Me.enabledDateField = value
            End Set
        End Property

        Public Property UpdatedBy() As Long
            Get
                Return Me.updatedByField
            End Get
            Set(ByVal value As Long)
                Me.updatedByField = value
            End Set
        End Property

        Public Property EnabledBy() As Long
            Get
                Return Me.enabledByField
            End Get
            Set(ByVal value As Long)
                Me.enabledByField = value
            End Set
        End Property

        Public Property QuestionNo() As Integer
            Get
                Return Me.questionNoField
            End Get
            Set(ByVal value As Integer)
                Me.questionNoField = value
            End Set
        End Property

        Public Property QuestionUniqueID() As Long
            Get
                Return Me.questionUniqueIDField
            End Get
            Set(ByVal value As Long)
                Me.questionUniqueIDField = value
            End Set
        End Property

        Public Property SubjectID() As Integer
            Get
                Return Me.subjectIDField
            End Get
            Set(ByVal value As Integer)
                Me.subjectIDField = value
            End Set
        End Property

        Public Property TopicID() As Integer
            Get
                Return Me.topicIDField
            End Get
            Set(ByVal value As Integer)
                Me.topicIDField = value
            End Set
        End Property

        Public Property Question() As String
            Get
                Return Me.questionField
            End Get
            Set(ByVal value As String)
                Me.questionField = value
            End Set
        End Property

        Public Property UserID() As Long
            Get
                Return Me.userIDField
            End Get
            Set(ByVal value As Long)
                Me.userIDField = value
            End Set
        End Property

        Public Property Counter() As Integer
            Get
                Return Me.counterField
            End Get
            Set(ByVal value As Integer)
                Me.counterField = value
            End Set
        End Property

        Public Property CollegeID() As Integer
            Get
                Return Me.collegeIDField
            End Get
            Set(ByVal value As Integer)
                Me.collegeIDField = value
            End Set
        End Property

        Public Property StreamID() As Integer
            Get
                Return Me.streamIDField
            End Get
            Set(ByVal value As Integer)
                Me.streamIDField = value
            End Set
        End Property

        Public Property IsDemo() As Boolean
            Get
                Return Me.isDemoField
            End Get
            Set(ByVal value As Boolean)
                Me.isDemoField = value
            End Set
        End Property

        Public Property Explanation() As String
            Get
                Return Me.explanationField
            End Get
            Set(ByVal value As String)
                Me.explanationField = value
            End Set
        End Property

        ''' <summary>
        ''' Renaming this property to match the Html casing of QueryResolveENT would change its
        ''' element name, and XML sent under the old name would no longer fill it.
        ''' </summary>
        Public Property HTMLExplanation() As String
            Get
                Return Me.hTMLExplanationField
            End Get
            Set(ByVal value As String)
                Me.hTMLExplanationField = value
            End Set
        End Property

        Public Property Section() As Integer
            Get
                Return Me.sectionField
            End Get
            Set(ByVal value As Integer)
                Me.sectionField = value
            End Set
        End Property

        Public Property IsPublic() As Integer
            Get
                Return Me.isPublicField
            End Get
            Set(ByVal value As Integer)
                Me.isPublicField = value
            End Set
        End Property

        Public Property ListEventActivityFriends() As EventActivityFriendENT()
            Get
                Return Me.listEventActivityFriendsField
            End Get
            Set(ByVal value() As EventActivityFriendENT)
                Me.listEventActivityFriendsField = value
            End Set
        End Property

        Public Property ListEventActivityGroups() As EventActivityGroupENT()
            Get
                Return Me.listEventActivityGroupsField
            End Get
            Set(ByVal value() As EventActivityGroupENT)
                Me.listEventActivityGroupsField = value
            End Set
        End Property

        Public Property GroupID() As Long
            Get
                Return Me.groupIDField
            End Get
            Set(ByVal value As Long)
                Me.groupIDField = value
            End Set
        End Property

        Public Property IsExplanationImg() As Short
            Get
                Return Me.isExplanationImgField
            End Get
            Set(ByVal value As Short)
                Me.isExplanationImgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds one block of content for a question or paragraph, identified by ParaID, QuestionNo,
    ''' QuestionUniqueID, SubjectID, TopicID and Section. The same content is kept as RTF text and
    ''' as HTML text, together with an Integer ContentType. It carries no audit or linked-array
    ''' fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://exam-prep.example/")>  _
    Public Class QuestionContent

        Private paraIDField As Long

        Private questionNoField As Integer

        Private questionUniqueIDField As Long

        Private subjectIDField As Integer

        Private topicIDField As Integer

        ''' <summary>
        ''' RTFContent and HtmlContent are separate strings. No conversion between the two formats
        ''' happens here, so writing one leaves the other as it was.
        ''' </summary>
        Private rTFContentField As String

        Private htmlContentField As String

        ''' <summary>
        ''' IsCDQ is a Boolean defaulting to False and is stored independently of ContentType.
        ''' </summary>
        Private isCDQField As Boolean

        Private sectionField As Integer

        ''' <summary>
        ''' ContentType is an open Integer. This class defines no allowed values and stores whatever
        ''' is assigned.
        ''' </summary>
        Private contentTypeField As Integer

        ''' <summary>
        ''' ParaID is Long, matching QueryResolveENT.ParaID, so paragraph identifiers copy across
        ''' unchanged.
        ''' </summary>
        Public Property ParaID() As Long
            Get
                Return Me.paraIDField
            End Get
            Set(ByVal value As Long)
                Me.paraIDField = value
            End Set
        End Property

        Public Property QuestionNo() As Integer
            Get
                Return Me.questionNoField
            End Get
            Set(ByVal value As Integer)
                Me.questionNoField = value
            End Set
        End Property

        Public Property QuestionUniqueID() As Long
            Get
                Return Me.questionUniqueIDField
            End Get
            Set(ByVal value As Long)
                Me.questionUniqueIDField = value
            End Set
        End Property

        Public Property SubjectID() As Integer
            Get
                Return Me.subjectIDField
            End Get
            Set(ByVal value As Integer)
                Me.subjectIDField = value
            End Set
        End Property

        Public Property TopicID() As Integer
            Get
                Return Me.topicIDField
            End Get
            Set(ByVal value As Integer)
                Me.topicIDField = value
            End Set
        End Property

        Public Property RTFContent() As String
            Get
                Return Me.rTFContentField
            End Get
            Set(ByVal value As String)
                Me.rTFContentField = value
            End Set
        End Property

        Public Property HtmlContent() As String
            Get
                Return Me.htmlContentField
            End Get
            Set(ByVal value As String)
                Me.htmlContentField = value
            End Set
        End Property

        Public Property IsCDQ() As Boolean
            Get
                Return Me.isCDQField
            End Get
            Set(ByVal value As Boolean)
                Me.isCDQField = value
            End Set
        End Property

        Public Property Section() As Integer
            Get
                Return Me.sectionField
            End Get
            Set(ByVal value As Integer)
                Me.sectionField = value
            End Set
        End Property

        Public Property ContentType() As Integer
            Get
                Return Me.contentTypeField
            End Get
            Set(ByVal value As Integer)
                Me.contentTypeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries the outcome of an asynchronous call whose result is a Boolean, handed to a
    ''' completion handler. It has no SerializableAttribute or XmlTypeAttribute and never travels in
    ''' the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteQuestionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Results array exactly as given to the constructor. Only element 0 is ever read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend limits construction to code in the same assembly. The base constructor records
        ''' the error, the cancelled flag and the user state, and the array is kept by reference
        ''' without a length check.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading Result can throw. RaiseExceptionIfNecessary throws a TargetInvocationException
        ''' wrapping Error when an error was recorded, and otherwise an InvalidOperationException
        ''' when Cancelled is True.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Checking first means the array is indexed only when the call neither failed nor
                ' was cancelled.
                Me.RaiseExceptionIfNecessary
                ' CType on a Nothing element yields False, so a missing result reads the same as a
                ' real False. A string such as "abc" throws InvalidCastException, and an empty
                ' array throws IndexOutOfRangeException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as DeleteQuestionCompletedEventArgs, but its Result hands back a DataTable taken
    ''' from element 0 of the results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetExplanationByID51CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Stores the array reference as given and leaves all error and cancellation state to the
        ''' base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Each read of Result repeats the failure check and returns the same DataTable instance,
        ''' so edits made through one read are seen by the next.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to DataTable is a reference cast. A Nothing element comes back as Nothing,
                ' so callers must check before using Rows, and an object of another type throws
                ' InvalidCastException.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

End Namespace
