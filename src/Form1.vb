' Defines the application's main window and its startup. Main starts a Windows Forms message loop
' on a new Form1, whose constructor calls the designer's InitializeComponent to build the declared
' controls. The class keeps its state in private fields: the GL and LL prefixes match the two tab
' pages and their controls, and several unprefixed numbers and flags are kept alongside them.
' Controls are declared WithEvents so handlers can attach to them with Handles clauses. Dispose
' releases the components container before the base form cleans up its own resources.
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Global Form Contoles"

#End Region

    ''' <summary>
    ''' Declared As Object, so these can hold any value and start as Nothing. Any numeric use
    ''' depends on run-time conversion rather than on compile-time typing.
    ''' </summary>
    Dim GLKConst, GLKMultiplier, GLVolRatio, GLGraRatio As Object
    Dim GLGrav As Boolean
    ''' <summary>
    ''' String fields start as Nothing until they are assigned.
    ''' </summary>
    Dim GLPresText, GLFlowText As String
    Dim LLKConst As Object
    Dim KLookUp As Integer
    Dim LLFUSelected, LLPuSelected As Boolean
    Dim LLPresText, LLFlowText As String
    Dim LLGrav, LLCalcPressed As Boolean
    ''' <summary>
    ''' Dim at class level makes the field Private. VB array bounds give upper indices, so this
    ''' table has 15 rows (0 to 14) by 7 columns (0 to 6), which is 105 Double cells in all.
    ''' </summary>
    Dim GLKpsia(14, 6) As Double
    Dim GLPUMult, GLFUMult As Object
    ''' <summary>
    ''' Each of these holds 15 entries, indices 0 to 14, the same count as the rows of GLKpsia.
    ''' </summary>
    Dim GLGasVol(14) As Object
    Dim GLGasGra(14) As Object
    ''' <summary>
    ''' Double fields start at 0 until they are assigned.
    ''' </summary>
    Dim SGM As Double
    Dim VISCM As Double
    Dim VISCB As Double
    Dim SGB As Double
    ''' <summary>
    ''' Boolean fields default to False, so every flag here starts off.
    ''' </summary>
    Dim VFacWarn, DiscAcc, UsePSIG As Boolean

    Dim UserFluid As Boolean
    Dim LiqTLL, LiqTUL, GasTLL, GasTUL As Object

    ''' <summary>
    ''' WithEvents lets the form's handlers subscribe through Handles clauses, and Friend exposes
    ''' the reference to the rest of the assembly.
    ''' </summary>
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents tbLL As System.Windows.Forms.TabPage
    Friend WithEvents tbGL As System.Windows.Forms.TabPage
    Friend WithEvents tbSales As System.Windows.Forms.TabPage
    Friend WithEvents cbLLFluid As System.Windows.Forms.ComboBox
    Friend WithEvents tbGLK As System.Windows.Forms.TextBox
    Friend WithEvents pbGlHelp As System.Windows.Forms.Button
    Friend WithEvents lbGLSon As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents MenuAbout As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuWhyLohms As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAbt As System.Windows.Forms.MenuItem
    Friend WithEvents miExit As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents miPrintPre As System.Windows.Forms.MenuItem
    Friend WithEvents miPrint As System.Windows.Forms.MenuItem
    Friend WithEvents tbLLVC As System.Windows.Forms.TextBox
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents pbGLCAL As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pbGLExit As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pbLLExit As System.Windows.Forms.Button
    Friend WithEvents lbGLCTUnit As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbGLTCrit As System.Windows.Forms.TextBox
    Friend WithEvents tbGLPCrit As System.Windows.Forms.TextBox
    Friend WithEvents lbGLCPUnit As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tbLLSG As System.Windows.Forms.TextBox
#Region "Form Controls and..."
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as common
    ''' dialogs and the clipboard. PrintDialog and PrintPreviewDialog depend on this.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Run shows the form and pumps messages, blocking until that form closes. Main then
        ' returns.
        System.Windows.Forms.Application.Run(New Form1())
    End Sub

    Public Sub New()
        ' The Form base must be initialized before any controls are created and added to it.
        MyBase.New()

        'This call is required by the Win Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. During finalization those
        ' objects may already be collected, so only the base cleanup runs.
        If disposing Then
            ' components stays Nothing when no designer component needed the container, which is
            ' why it is checked first.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called in both cases so that the base form releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label

    'Required by the Win Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These control fields stay Nothing until InitializeComponent assigns them. Code that touches
    ''' them must therefore run after the constructor has made that call.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbLLTU As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    Friend WithEvents lbLLOut1 As System.Windows.Forms.Label
    Friend WithEvents lbLLIn3 As System.Windows.Forms.Label
    Friend WithEvents lbLLIn2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbLLIn1 As System.Windows.Forms.Label
    Friend WithEvents lbLLOut1U As System.Windows.Forms.Label
    Friend WithEvents lbLLIn3U As System.Windows.Forms.Label
    Friend WithEvents tbLLTemp As System.Windows.Forms.TextBox
    Friend WithEvents lbLLIn2U As System.Windows.Forms.Label
    Friend WithEvents lbLLIn1U As System.Windows.Forms.Label
    Friend WithEvents tbLLOut1 As System.Windows.Forms.TextBox
    Friend WithEvents tbLLIn3 As System.Windows.Forms.TextBox
    Friend WithEvents tbLLIn2 As System.Windows.Forms.TextBox
    Friend WithEvents tbLLIn1 As System.Windows.Forms.TextBox
    Friend WithEvents pbLLCalc As System.Windows.Forms.Button
    Friend WithEvents cbLLFU As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbLLPU As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbLLLohms As System.Windows.Forms.RadioButton
    Friend WithEvents rbLLFlow As System.Windows.Forms.RadioButton
    Friend WithEvents lbLLTemp As System.Windows.Forms.Label
    Friend WithEvents rbLLUpPress As System.Windows.Forms.RadioButton
    Friend WithEvents pbLLHelp As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbGLLohms As System.Windows.Forms.RadioButton
    Friend WithEvents gbLLVFAC As System.Windows.Forms.GroupBox
    Friend WithEvents rbGLFlow As System.Windows.Forms.RadioButton
    Friend WithEvents rbGLUpPres As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbGLOut1U As System.Windows.Forms.Label
    Friend WithEvents lbGLIn3U As System.Windows.Forms.Label
    Friend WithEvents lbGLIn2U As System.Windows.Forms.Label
    Friend WithEvents lbGLIn1U As System.Windows.Forms.Label
    Friend WithEvents lbGLOut1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbGLIn3 As System.Windows.Forms.Label
    Friend WithEvents lbGLIn2 As System.Windows.Forms.Label
    Friend WithEvents lbGLIn1 As System.Windows.Forms.Label
    Friend WithEvents tbGLOut1 As System.Windows.Forms.TextBox
    Friend WithEvents tbGLIn3 As System.Windows.Forms.TextBox
    Friend WithEvents tbGLIn2 As System.Windows.Forms.TextBox
    Friend WithEvents cbGLGasSel As System.Windows.Forms.ComboBox
    Friend WithEvents tbGLIn1 As System.Windows.Forms.TextBox
    Friend WithEvents cbGLTUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbGLTemp As System.Windows.Forms.TextBox
    Friend WithEvents cbGLFU As System.Windows.Forms.ComboBox
    Friend WithEvents tbLLVFac As System.Windows.Forms.TextBox
    Friend WithEvents cbGLPU As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents rbLLVFME As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbLLVFCal As System.Windows.Forms.RadioButton
#End Region

End Class
