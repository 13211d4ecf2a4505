' Designer-generated partial Windows Forms class for a configuration window, declaring a tab
' control with six tab pages, each populated with grouped radio buttons, text boxes, labels and
' buttons whose names share a letter suffix from A to F. Alongside the controls it holds six
' private configuration file names, a public file path, an application id and an update flag that
' other code can set or read, plus a private flag that starts as True. The constructor and Dispose
' follow the standard designer pattern, so control creation and cleanup both route through the
' designer-managed components container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields declared below start as Nothing, so any code that reads or configures
    ''' them must run after InitializeComponent returns, not before it in this constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees the base form's Dispose runs even if disposing the
        ' component container throws, so the window handle and base resources are still released.
        Try
            ' Contained components are released only on an explicit Dispose (disposing is True),
            ' never from the finalizer path; the Nothing check covers a form whose designer
            ' created no components needing the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so handlers in other parts of this partial class can
    ''' attach through Handles clauses; assigning a different control to one of these fields moves
    ''' those handlers to the new instance. Friend makes them reachable from anywhere in the same
    ''' assembly.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonD2 As System.Windows.Forms.Button
    Friend WithEvents ButtonD1 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxD4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxD1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxD4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelD4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxD3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxD3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelD3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxD2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxD2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelD2 As System.Windows.Forms.Label
    Friend WithEvents LabelD1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxD1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioD2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioD1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonC2 As System.Windows.Forms.Button
    Friend WithEvents ButtonC1 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxC4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxC5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxC4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxC3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxC3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxC2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxC2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxC1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC2 As System.Windows.Forms.Label
    Friend WithEvents LabelC1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxC1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioC2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioC1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonB2 As System.Windows.Forms.Button
    Friend WithEvents ButtonB1 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxB4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxB5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxB4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelB4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxB3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxB3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelB3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxB2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxB2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelB2 As System.Windows.Forms.Label
    Friend WithEvents LabelB1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxB1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioB1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonA2 As System.Windows.Forms.Button
    Friend WithEvents ButtonA1 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxA4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxA4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelA4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxA3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxA3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelA3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxA2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxA2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxA1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelA2 As System.Windows.Forms.Label
    Friend WithEvents LabelA1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxA1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioA2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioA1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Every TabPage field is only a declaration here, so which controls sit on which page, and the
    ''' page order inside this tab control, are not fixed by these names.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonE2 As System.Windows.Forms.Button
    Friend WithEvents ButtonE1 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxE4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxE4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxE3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxE3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxE2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxE2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxE1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxE1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioE2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioE1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonF2 As System.Windows.Forms.Button
    Friend WithEvents ButtonF1 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxF4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxF4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxF3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxF3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxF2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxF2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxF1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioF2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioF1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' ButtonA0 is the only control with a zero suffix, so it does not belong to the pair of
    ''' numbered buttons that each letter group otherwise carries.
    ''' </summary>
    Friend WithEvents ButtonA0 As System.Windows.Forms.Button

#Region "member object"

    ''' <summary>
    ''' The six names are bare file names with no directory, so any full path to these files has to
    ''' be formed from another value such as m_strFilePath. Dim at class level makes them Private,
    ''' so only code inside this class can change them.
    ''' </summary>
    Dim m_strFileName1 As String = "HotelRoomT6.exe.Config"
    Dim m_strFileName2 As String = "VipApp.exe.Config"
    Dim m_strFileName3 As String = "VIPIntF.exe.Config"
    Dim m_strFileName4 As String = "HRGPReport.exe.Config"
    Dim m_strFileName5 As String = "TDepartPos.exe.Config"
    Dim m_strFileName6 As String = "TDepartPrint.exe.Config"

    ''' <summary>
    ''' Public and initialised to an empty string rather than Nothing, so code that reads it before
    ''' anything assigns it gets a zero-length string instead of a null reference.
    ''' </summary>
    Public m_strFilePath As String = ""
    ''' <summary>
    ''' No initialiser, so it holds 0 until outside code assigns an id.
    ''' </summary>
    Public m_intAppId As Integer

    ''' <summary>
    ''' Public with no initialiser, so it reads False until some code sets it.
    ''' </summary>
    Public m_blnUpdateFlag As Boolean
#End Region

    ''' <summary>
    ''' Private because it is declared with Dim, and the only flag here initialised to True, so a
    ''' new form instance starts in the first-reference state until code in this class clears it.
    ''' </summary>
    Dim m_blnIsFirstRef As Boolean = True

End Class
