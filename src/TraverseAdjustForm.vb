' A Windows Forms window whose three parallel sets of text boxes, combo boxes, picture boxes and
' buttons are held as WithEvents fields, so Handles clauses anywhere in this partial class attach
' to them once they are assigned. The constructor must run InitializeComponent before any control
' field is touched, and Dispose tears down the component container before the base form.
' Class-level fields in the variables region keep state shared by every member of the class: file
' name and path strings, a fixed ten-slot line buffer, counters, and unsized Double arrays that
' stay Nothing until they are sized.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TraverseAdjustForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The WithEvents control fields hold Nothing until assigned, so InitializeComponent has to
    ''' come first; any code placed before it that reads a control would throw a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the component container
        ' throws, so the form's own resources are still released.
        Try
            ' The container is released only on an explicit Dispose (disposing is True), not
            ' during finalization. The Nothing check covers a form whose components field was
            ' never set.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and the child controls, so it must
            ' run last, after the components container is dealt with.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field unhooks Handles-clause handlers from the old
    ''' instance and hooks them to the new one, so replacing a control at run time keeps its
    ''' handlers working.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The digit after TextBox or ComboBox marks one of three mirrored sets: 1, 2 and 3 each
    ''' declare CS, B, JSZ, P, AH, BY, AY, BX, AX, A, N and DXName. A change to one set usually
    ''' needs the same change in the other two.
    ''' </summary>
    Friend WithEvents ComboBox1CS As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1B As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1JSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1P As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1AH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1BY As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1AY As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1BX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1AX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1N As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1DXName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox2CS As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2B As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2JSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox2P As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox2AH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2BY As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2AY As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2BX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2AX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2N As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox2DXName As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ComboBox11 to ComboBox14 form a four-box group. Sets 2 and 3 repeat it as ComboBox21 to 24
    ''' and ComboBox31 to 34, each declared next to its own four labels.
    ''' </summary>
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Sets 2 and 3 declare a BH text box that set 1 lacks, so logic shared across the sets cannot
    ''' assume every set has one.
    ''' </summary>
    Friend WithEvents TextBox2BH As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1DJ As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2DJ As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Only set 3 has the C and D boxes with their X/Y pairs, making it the widest of the three
    ''' input layouts.
    ''' </summary>
    Friend WithEvents TextBox3D As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox3DY As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3DX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3C As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBox3CY As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3CX As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3DJ As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox33 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox3CS As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox3B As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3JSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBox3P As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox3BH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3AH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3BY As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3AY As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3BX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3AX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3N As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TextBox3DXName As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each set has its own Open, Save, Clear, JiSuan and Close buttons, followed by a group box
    ''' holding a PN text box. Handlers for sets 2 and 3 mirror these names with their own digit.
    ''' </summary>
    Friend WithEvents Button1Close As System.Windows.Forms.Button
    Friend WithEvents Button1Clear As System.Windows.Forms.Button
    Friend WithEvents Button1JiSuan As System.Windows.Forms.Button
    Friend WithEvents Button1Save As System.Windows.Forms.Button
    Friend WithEvents Button1Open As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1PN As System.Windows.Forms.TextBox
    Friend WithEvents Button2Close As System.Windows.Forms.Button
    Friend WithEvents Button2Clear As System.Windows.Forms.Button
    Friend WithEvents Button2JiSuan As System.Windows.Forms.Button
    Friend WithEvents Button2Save As System.Windows.Forms.Button
    Friend WithEvents Button2Open As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2PN As System.Windows.Forms.TextBox
    Friend WithEvents Button3Close As System.Windows.Forms.Button
    Friend WithEvents Button3Clear As System.Windows.Forms.Button
    Friend WithEvents Button3JiSuan As System.Windows.Forms.Button
    Friend WithEvents Button3Save As System.Windows.Forms.Button
    Friend WithEvents Button3Open As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3PN As System.Windows.Forms.TextBox
    ''' <summary>
    ''' One open dialog and one save dialog serve all three sets. Their FileName and filter settings
    ''' carry over from one use to the next unless they are reset.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

#Region " 变量 "
    Dim FileName, FilePath As String      'FileName文件名，FilePath文件夹路径

    ''' <summary>
    ''' VB array bounds are inclusive, so sLine(9) holds ten strings, indices 0 through 9, each
    ''' Nothing until assigned. Writing sLine(10) throws IndexOutOfRangeException.
    ''' </summary>
    Dim sLine(9) As String
    Dim _gradeName As String
    ''' <summary>
    ''' Int16 tops out at 32767. Assigning a larger Integer value, for example 40000, raises an
    ''' OverflowException rather than wrapping, which caps how many points these counters can track.
    ''' </summary>
    Dim _pointIndex, _pointCount As Int16

    Dim xitong As String
    ''' <summary>
    ''' Integer defaults to 0. Any division by _precisionDenominator before it is set fails: integer
    ''' division or Mod raises DivideByZeroException, while / with a Double operand yields Infinity
    ''' or NaN.
    ''' </summary>
    Dim _precisionDenominator As Integer
    ''' <summary>
    ''' These arrays are declared without bounds and stay Nothing until a ReDim sizes them. ReDim
    ''' without Preserve discards existing values, so the parallel arrays should be sized together
    ''' to keep indices aligned.
    ''' </summary>
    Dim _xCoords(), _yCoords(), _heightDiffs(), _heights() As Double
    Dim _distances() As Double
    ''' <summary>
    ''' GLX, GLY and HIE follow the same rule as the arrays above: Nothing until sized, and each
    ''' element 0.0 right after ReDim.
    ''' </summary>
    Dim GLX(), GLY(), HIE() As Double
    ''' <summary>
    ''' GKty and HStouying are also unsized Double arrays. Reading Length or indexing them before a
    ''' ReDim throws a NullReferenceException.
    ''' </summary>
    Dim GKty(), HStouying() As Double

    ''' <summary>
    ''' The nine arrays come in three matching triples (_t/Tfen, _b/Bfen, _l/Lfen, each with a
    ''' degrees and a seconds array). Each triple shares one index per value, so all three members
    ''' must be sized to the same length.
    ''' </summary>
    Dim _tDegrees(), Tfen(), _tSeconds(), _bDegrees(), Bfen(), _bSeconds(), _lDegrees(), Lfen(), _lSeconds() As Double
#End Region

End Class
