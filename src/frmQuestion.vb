Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuestion
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnClearAll As System.Windows.Forms.Button
    Friend WithEvents minus As System.Windows.Forms.Button
    Friend WithEvents pt As System.Windows.Forms.Button
    Friend WithEvents B0 As System.Windows.Forms.Button
    Friend WithEvents B9 As System.Windows.Forms.Button
    Friend WithEvents B8 As System.Windows.Forms.Button
    Friend WithEvents B7 As System.Windows.Forms.Button
    Friend WithEvents B6 As System.Windows.Forms.Button
    Friend WithEvents B5 As System.Windows.Forms.Button
    Friend WithEvents B4 As System.Windows.Forms.Button
    Friend WithEvents B3 As System.Windows.Forms.Button
    Friend WithEvents B2 As System.Windows.Forms.Button
    Friend WithEvents B1 As System.Windows.Forms.Button
    Friend WithEvents txtNumericAnswer As System.Windows.Forms.TextBox
    Friend WithEvents btnGoToQuestion As System.Windows.Forms.Button
    Friend WithEvents txtJumpToQuestion As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdbStreamName As System.Windows.Forms.RadioButton
    Friend WithEvents rdbGeneralAptitude As System.Windows.Forms.RadioButton
    Friend WithEvents grpIsPublic As System.Windows.Forms.GroupBox
    Friend WithEvents rdbOnlyForTest As System.Windows.Forms.RadioButton
    Friend WithEvents rdbEverywhere As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblUpper As System.Windows.Forms.Label
    Friend WithEvents txtNumericAnswerUpper As System.Windows.Forms.TextBox
    Friend WithEvents lblActual As System.Windows.Forms.Label
    Friend WithEvents lblLower As System.Windows.Forms.Label
    Friend WithEvents txtNumericAnswerLower As System.Windows.Forms.TextBox
    Friend WithEvents chkisCDQ As CheckBox
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents rtfParagraph As System.Windows.Forms.RichTextBox
    Friend WithEvents chkIsFifth As System.Windows.Forms.CheckBox
    Friend WithEvents rdbE As System.Windows.Forms.RadioButton
    Friend WithEvents pnlAllOptions As System.Windows.Forms.Panel
    Friend WithEvents lE As System.Windows.Forms.Label
    Friend WithEvents rtfAnswer5 As System.Windows.Forms.RichTextBox
    Friend WithEvents txt_ParaID As System.Windows.Forms.TextBox
    Friend WithEvents grpQuestionNo As System.Windows.Forms.GroupBox
    Friend WithEvents cmbQuesCount As System.Windows.Forms.ComboBox

    Dim sgs As New Data.DataSet
    ''' <summary>
    ''' No BindingSource is created here. It stays Nothing until assigned, and any use before then
    ''' throws NullReferenceException.
    ''' </summary>
    Dim combinding As BindingSource
    ''' <summary>
    ''' One builder serves the whole form instance. Its content accumulates across uses unless it is
    ''' cleared first.
    ''' </summary>
    Dim sb As New System.Text.StringBuilder

    Dim rtfPath As String
    Dim imagepath As String
    Dim htmlpath As String
    Dim strFileName As String
    Dim imgNo As Integer = 0
    ''' <summary>
    ''' This array is Nothing until assigned, so check it before reading Length.
    ''' </summary>
    Dim data As Byte()
    Dim qid As Integer

    ''' <summary>
    ''' These are Public fields, so code outside the form can replace the DataSets or change the
    ''' counts at any time.
    ''' </summary>
    Public dsFillterQuestions As New Data.DataSet
    Public dsQuestions As New Data.DataSet
    Public RowCount As Integer
    Public z As Integer

    ''' <summary>
    ''' This is a Long, while qid, subID and topcID are Integers. Converting a value above
    ''' 2,147,483,647 into one of them with CInt throws OverflowException.
    ''' </summary>
    Public questionUniqueID As Long
    Private subjectID As Long
    Private topicID As Long
    Private totalQues As Integer
    Private ds As New DataSet
    ''' <summary>
    ''' These tables are also Nothing until assigned. Only ds, sgs and the two public DataSets are
    ''' created with the form.
    ''' </summary>
    Private dtSubject As DataTable
    Private dtTopic As DataTable
    Private dtMarks As DataTable
    Private section As Integer = 1
    Private bIsNewLoading As Boolean = False
    ''' <summary>
    ''' Field initializers run before the constructor body, so this entity exists before any control
    ''' is created.
    ''' </summary>
    Dim questionEntity As New VelriNix.QuestionENT

    Private paraID As Integer
    Private subID As Integer = 0
    Private topcID As Integer = 0
    Private strQuesCount As String = ""
    Private GTQuesCount As Integer = 0
    Private lblQcount As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. Until it returns, every
    ''' WithEvents control below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' may already be finalized, so the component list is released only on an explicit
            ' Dispose. It stays Nothing when no non-control components were added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base form releases its window handle even when disposing a
            ' contained component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
