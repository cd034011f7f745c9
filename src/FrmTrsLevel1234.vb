Imports AxMSFlexGridLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new instance to one of
    ''' these fields moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Friend access makes each of these controls reachable from any code in the same assembly, not
    ''' only from this form, so code elsewhere can read or change them directly.
    ''' </summary>
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' If these four radio buttons share one parent container and AutoCheck is left on, checking
    ''' one unchecks the others, so at most one of them reads as checked.
    ''' </summary>
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Text property of these text boxes is always a String, so any numeric use of a value such
    ''' as a height difference total has to parse it first and deal with empty or non-numeric input.
    ''' </summary>
    Friend WithEvents TxtHeightDiffTotal As System.Windows.Forms.TextBox
    Friend WithEvents TxtDSC As System.Windows.Forms.TextBox
    Friend WithEvents TxtActualMileage As System.Windows.Forms.TextBox
    Friend WithEvents TxtPlannedLength As System.Windows.Forms.TextBox
    Friend WithEvents TxtSightLength As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each button's Click event can be bound with a Handles clause only because the field is
    ''' declared WithEvents.
    ''' </summary>
    Friend WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveEXCEL As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveGaoCha As System.Windows.Forms.Button
    Friend WithEvents ButtonQCCheck As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ListBox items are stored as Object, and what is shown for each is its ToString result.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBiaoChiNum As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtInstrumentNumber As System.Windows.Forms.TextBox
    Friend WithEvents TxtInstrumentGrade As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtYQType As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtDate As System.Windows.Forms.TextBox
    Friend WithEvents TxtFangXiang As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtObserver As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtEndTime As System.Windows.Forms.TextBox
    Friend WithEvents TxtCezhanSum As System.Windows.Forms.TextBox
    Friend WithEvents TxtStarTime As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtSUNFangXiang As System.Windows.Forms.TextBox
    Friend WithEvents TxtFengXiang As System.Windows.Forms.TextBox
    Friend WithEvents TxtFengLi As System.Windows.Forms.TextBox
    Friend WithEvents TxtChengXiang As System.Windows.Forms.TextBox
    Friend WithEvents TxtTianQi As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtWendu As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' Each of these status labels is a ToolStripItem rather than a Control, so it sits in the
    ''' StatusStrip's Items collection, not in the form's Controls collection.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabelFile As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelCAPS As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelNUM As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelYMD As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelHHMM As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' After ShowDialog returns DialogResult.OK, the FileName property holds the chosen full path.
    ''' On Cancel, the result is DialogResult.Cancel.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Setting Value on a ToolStripProgressBar outside its Minimum..Maximum range throws
    ''' ArgumentOutOfRangeException, so a percentage should be clamped before it is assigned.
    ''' </summary>
    Friend WithEvents ToolStripStatusProgressBarBFB As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabelINS As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBoxGRID As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelBFB As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This is an AxHost wrapper around the MSFlexGrid ActiveX control, so the form can only be
    ''' created on a machine where that COM control is registered.
    ''' </summary>
    Friend WithEvents MyMSFlexGrid As AxMSFlexGridLib.AxMSFlexGrid

    '控件数组
    Dim MyMsFlexGridArray() As AxMSFlexGrid
    '文件名、路径、仪器类型
    Dim FileName As String
    ''' <summary>
    ''' Dim at class level declares a Private field, so these values are visible only inside
    ''' FrmTrsLevel1234 and its other partial parts. A String field starts as Nothing, and
    ''' String.IsNullOrEmpty covers both Nothing and "".
    ''' </summary>
    Dim FilePath As String
    ''' <summary>
    ''' Integer fields start at 0 until code assigns them, so a zero here cannot tell "not yet set"
    ''' apart from a real zero.
    ''' </summary>
    Dim InstrumentType As Integer
    '路线等级
    Dim LineCount As Integer
    '计数变量
    Dim RowIndex, ColumnCursor, SectionCount, PointCount, endRow As Integer

    '第6步起始点
    Dim dataSTR As String
    ''' <summary>
    ''' These arrays are declared without bounds and stay Nothing until ReDim sizes them, so
    ''' indexing them earlier throws NullReferenceException.
    ''' </summary>
    Dim StarP() As String
    Dim EndP() As String
    ''' <summary>
    ''' ReDim fills a new Double array with 0.0. ReDim Preserve keeps the existing values and
    ''' zero-fills only the added slots.
    ''' </summary>
    Dim SectionDistances() As Double
    Dim ElevationHeights() As Double
    '第14步起始点
    Dim LineName() As String
    Dim LineType() As String
    Dim CLDengji() As String '测量等级
    Dim GCYuan() As String
    Dim GuanCeRiqi() As String
    Dim StarTime() As String
    Dim EndTime() As String
    Dim TianQi() As String
    Dim FengLi() As String
    Dim Wendu() As String
    Dim SunFangXiang() As String
    Dim ChengXiang() As String
    Dim FengXiang() As String
    ''' <summary>
    ''' CezhanSum holds Integer counts, so any value above Integer.MaxValue would overflow and throw
    ''' OverflowException under default checking.
    ''' </summary>
    Dim CezhanSum() As Integer
    Dim shujuhang() As String

    '记录标尺设备信息所用，因为里面有从文件中读取的功能，可以减少每个类型的标尺设备信息设置
    Dim YQName As String
    Dim YQType As String
    Dim InstrumentGrade As String
    Dim InstrumentSerial As String
    Dim BiaoChiNum() As String

    '读数数组
    '前后-黑 
    Dim BackDiff1(,) As Double
    ''' <summary>
    ''' For these two-dimensional arrays, ReDim Preserve can resize only the last dimension.
    ''' Changing the first bound with Preserve throws, so growth must be planned along the second
    ''' index.
    ''' </summary>
    Dim BackDiff2(,) As Double
    '前后-红
    Dim BackElevations1(,) As Double
    Dim BackElevations2(,) As Double
    '高差数组，bs用于记录本站的，1第一个转点的高差，2 第二个。。fs用于记录正面->反面的高差，给那边一个公式提供数据,1第一个转点的高差，2 第二个
    Dim BackDistance1(,) As Double
    ''' <summary>
    ''' Unset cells in these Double arrays read as 0.0, the same as a real zero distance or
    ''' difference.
    ''' </summary>
    Dim BackDistance2(,) As Double
    Dim ForeDistance1(,) As Double
    Dim ForeDistance2(,) As Double
    'FpID（数据行，1是黑（后黑，后），2是后红，3是前黑，4是前红）
    Dim ForePointIds(,) As String
    '记录每站前后黑红的点号(后起，前止)
    Dim BackPointIds(,) As String
    '记录每站的后起点号(1)，后止(2)，前起(3)，前止(4)，便于我判断转点的信息
    Dim BackPointIds1(,) As String
    ''' <summary>
    ''' Unset cells in these String arrays are Nothing. VB's = operator treats Nothing as equal to
    ''' "", but calling a method such as Trim on such a cell throws NullReferenceException.
    ''' </summary>
    Dim BackPointIds2(,) As String
    Dim ForePointIds1(,) As String
    Dim ForePointIds2(,) As String

    ''' <summary>
    ''' ObservationPattern follows the same two-dimensional String layout, so the Nothing-versus-""
    ''' behaviour of unset cells applies here as well.
    ''' </summary>
    Dim ObservationPattern(,) As String

    '测站的相关信息
    Dim ForeBackDifferences() As Double
    ''' <summary>
    ''' These Double arrays are separate, unlinked allocations. Nothing in their declarations keeps
    ''' their lengths equal to each other or to StarP and EndP.
    ''' </summary>
    Dim ActualMileages() As Double
    Dim MaxSightDistance() As Double

    ''' <summary>
    ''' The maxima stored here start at 0.0 after ReDim. A running maximum seeded from that default
    ''' never drops below zero.
    ''' </summary>
    Dim MaxBlackRedReadingDiff() As Double
    Dim MaxBlackRedHeightDiff() As Double

    '用于赋值转点的信息
    Dim dushuA As Double
    ''' <summary>
    ''' Unlike the arrays, these are scalar Doubles shared by every method of the form. They keep
    ''' their last value between calls until code resets them.
    ''' </summary>
    Dim dushuB As Double
    ''' <summary>
    ''' Because it is a form-level field, CumulativeHeight carries over from one run of any method
    ''' to the next unless it is set back to 0.
    ''' </summary>
    Dim CumulativeHeight As Double

    ''' <summary>
    ''' Marked as non-user code so the debugger steps over it when Just My Code is on.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run whatever happens in the cleanup above.
        Try
            ' Components are only disposed on an explicit Dispose call. When disposing is False,
            ' as from the finalizer, managed objects are left alone. The field stays Nothing if
            ' the designer added no container-owned component.
            If disposing AndAlso components IsNot Nothing Then
                ' Child controls in the Controls collection are disposed by the base Form. This
                ' container covers only the components registered with it.
                components.Dispose()
            End If
        Finally
            ' The Finally block makes sure the base Form is always disposed, even when disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
