' Handles the form's events: it builds the header grid and default state on load, picks the
' instrument file format, opens an observation file and hands it to a matching parser, and shows
' one section's record when a list entry is picked. ButtonOpen_Click locks the form and clears the
' previous section grids and shared instrument fields. It then calls one Open routine, chosen by
' RadioButton1–4 and ComboBox1–3, and unlocks the form. After that, ListBox1 selections read
' per-section arrays at SelectedIndex + 1 and show the matching grid from MyMsFlexGridArray.
' ComboBox4 writes per-grade values into text boxes and into dushuA/dushuB.
Partial Public Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub FrmTrsLevel1234_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error in the setup below jumps to errhandler, which shows one message and leaves the
        ' rest of the setup undone.
        On Error GoTo errhandler
        ResizeInit(Me)
        ' Format combos get their default text, and all three start disabled and grey, which is
        ' the same state RadioButton1 leaves them in.
        ComboBox1.Text = "GSI 格式"
        ComboBox2.Text = "CSV1 格式"
        ComboBox3.Text = "DL1 格式"

        ComboBox1.Enabled = True
        ComboBox1.Enabled = False
        ComboBox1.BackColor = Color.LightGray

        ComboBox2.Enabled = False
        ComboBox2.BackColor = Color.LightGray

        ComboBox3.Enabled = False
        ComboBox3.BackColor = Color.LightGray

        ComboBox4.Text = "二等 （Ⅱ等）"
        ' Save and check buttons stay disabled until ButtonOpen_Click finishes a load and enables
        ' them.
        ButtonSaveGaoCha.Enabled = False
        ButtonSaveEXCEL.Enabled = False
        ButtonQCCheck.Enabled = False
        PictureBox1.Visible = False

        ' Date and time are stamped once here, and nothing in this file refreshes them.
        ToolStripStatusLabelYMD.Text = FormatDateTime(Now, DateFormat.ShortDate)
        ToolStripStatusLabelHHMM.Text = FormatDateTime(Now, DateFormat.ShortTime)
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        Label24.Visible = False
        LabelBFB.Visible = False

        ' MyMSFlexGrid serves as the header template: five rows, the first four fixed, leaving one
        ' non-fixed row below the header.
        With MyMSFlexGrid
            .Rows = 5
            .Cols = 11
            .FixedRows = 4

            '设置各行的标题
            .set_TextMatrix(0, 0, "测站编号")
            .set_TextMatrix(0, 1, "后距1")
            .set_TextMatrix(0, 2, "前距1")
            .set_TextMatrix(0, 3, "方向及点号")
            .set_TextMatrix(0, 4, " 后尺读数")
            .set_TextMatrix(0, 5, " 后尺读数")
            .set_TextMatrix(0, 6, "  基")
            .set_TextMatrix(0, 7, " 测站高差")
            .set_TextMatrix(0, 8, " 累积高差")
            .set_TextMatrix(0, 9, "观")
            .set_TextMatrix(0, 10, "备   注")

            .set_TextMatrix(1, 0, "测站编号")
            .set_TextMatrix(1, 1, "后距2")
            .set_TextMatrix(1, 2, "前距2")
            .set_TextMatrix(1, 3, "方向及点号")
            .set_TextMatrix(1, 4, " 前尺读数")
            .set_TextMatrix(1, 5, " 前尺读数")
            .set_TextMatrix(1, 6, "  ＋")
            .set_TextMatrix(1, 7, " 测站高差")
            .set_TextMatrix(1, 8, " 累积高差")
            .set_TextMatrix(1, 9, "测")
            .set_TextMatrix(1, 10, "备   注")


            .set_TextMatrix(2, 0, "测站编号")
            .set_TextMatrix(2, 1, "后距")
            .set_TextMatrix(2, 2, "前距")
            .set_TextMatrix(2, 3, "方向及点号")
            .set_TextMatrix(2, 4, " 基本分划")
            .set_TextMatrix(2, 5, " 辅助分划")
            .set_TextMatrix(2, 6, "  Ｋ")
            .set_TextMatrix(2, 7, " 测站高差")
            .set_TextMatrix(2, 8, " 累积高差")
            .set_TextMatrix(2, 9, "方")
            .set_TextMatrix(2, 10, "备   注")

            .set_TextMatrix(3, 0, "测站编号")
            .set_TextMatrix(3, 1, "视距差")
            .set_TextMatrix(3, 2, "Σd")
            .set_TextMatrix(3, 3, "方向及点号")
            .set_TextMatrix(3, 4, "")
            .set_TextMatrix(3, 5, "")
            .set_TextMatrix(3, 6, " －辅")

            .set_TextMatrix(3, 7, " 测站高差")
            .set_TextMatrix(3, 8, " 累积高差")
            .set_TextMatrix(3, 9, "式")
            .set_TextMatrix(3, 10, "备   注")
            ' Each width is a base figure times 10 (times 8 for column 0), and MSFlexGrid takes
            ' these in twips, so column 10 gets 2300 twips.
            .set_ColWidth(0, 60 * 8)
            .set_ColWidth(1, 85 * 10)
            .set_ColWidth(2, 85 * 10)
            .set_ColWidth(3, 110 * 10)
            .set_ColWidth(4, 100 * 10)

            .set_ColWidth(5, 100 * 10)
            .set_ColWidth(6, 70 * 10)
            .set_ColWidth(7, 120 * 10)
            .set_ColWidth(8, 120 * 10)
            .set_ColWidth(9, 65 * 10)
            .set_ColWidth(10, 230 * 10)


            ' The grid sits inside GroupBoxGRID, 10 in from the left and 20 down from the top.
            ' Subtracting 20 from the width and 30 from the height leaves a further 10 on the
            ' right and at the bottom.
            .Top = 20
            .Left = 10
            .Width = GroupBoxGRID.Width - 20
            .Height = GroupBoxGRID.Height - 30
            ' MergeCol only marks which columns may merge; merging takes effect once MergeCells is
            ' set to flexMergeFree below.
            .set_MergeCol(0, True)
            .set_MergeCol(3, True)
            .set_MergeCol(7, True)
            .set_MergeCol(8, True)
            .set_MergeCol(10, True)
            .WordWrap = True
            .MergeCells = MSFlexGridLib.MergeCellsSettings.flexMergeFree

        End With
        Exit Sub
errhandler:
        MsgBox("载入错误！", MsgBoxStyle.Critical, "错误信息")
        Exit Sub
    End Sub


    ''' <summary>
    ''' Index 0 to 3 selects one of four cases, and each writes five values into the text boxes plus
    ''' the dushuA/dushuB pair. Cases 0 and 1 leave Label1 and Label2 untouched, so those keep their
    ''' previous text. An index outside 0–3, including -1, changes nothing.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Select Case ComboBox4.SelectedIndex
            Case 0 '一等水准
                TxtSightLength.Text = "30"
                TxtPlannedLength.Text = "1.0"
                TxtActualMileage.Text = "3.0"
                TxtDSC.Text = "0.3"
                TxtHeightDiffTotal.Text = "0.4"
                dushuA = 0.65
                dushuB = 2.8
                GroupBox3.Text = "观测方式 aBFFB"
            Case 1 '二等水准
                TxtSightLength.Text = "50"
                TxtPlannedLength.Text = "1.5"
                TxtActualMileage.Text = "6.0"
                TxtDSC.Text = "0.4"
                TxtHeightDiffTotal.Text = "0.6"
                dushuA = 0.55
                dushuB = 2.8
                GroupBox3.Text = "观测方式 aBFFB"
            Case 2 '三等水准
                TxtSightLength.Text = "100"
                TxtPlannedLength.Text = "2.0"
                TxtActualMileage.Text = "5.0"
                TxtDSC.Text = "2.0"
                TxtHeightDiffTotal.Text = "3.0"
                dushuA = 0
                dushuB = 3
                GroupBox3.Text = "观测方式 BFFB"
                Label1.Text = "往返测奇数站 BFFB"
                Label2.Text = "往返测偶数站 BFFB"
            Case 3 '四等水准
                TxtSightLength.Text = "150"
                TxtPlannedLength.Text = "3.0"
                TxtActualMileage.Text = "10"
                TxtDSC.Text = "3.0"
                TxtHeightDiffTotal.Text = "5.0"
                dushuA = 0
                dushuB = 3
                GroupBox3.Text = "观测方式 BBFF"
                Label1.Text = "往返测奇数站 BBFF"
                Label2.Text = "往返测偶数站 BBFF"
        End Select
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error GoTo errhandler

        ' The first character of the section's CLDengji entry is read as a number and shifted to a
        ' zero-based index; for example, "3..." gives Val("3") - 1 = 2. Setting the index raises
        ' ComboBox4_SelectedIndexChanged when it changes, which refreshes the per-grade values. A
        ' non-numeric first character makes Val return 0 and the index -1.
        ComboBox4.SelectedIndex = Val(Microsoft.VisualBasic.Left(CLDengji(ListBox1.SelectedIndex + 1), 1)) - 1
        ' Instrument fields come from single shared values, the same for every section. The lines
        ' below read per-section arrays that start at 1, hence SelectedIndex + 1.
        TxtYQType.Text = YQName
        TxtInstrumentGrade.Text = InstrumentGrade
        TxtInstrumentNumber.Text = InstrumentSerial
        TxtBiaoChiNum.Text = BiaoChiNum(ListBox1.SelectedIndex + 1)
        TxtObserver.Text = GCYuan(ListBox1.SelectedIndex + 1)
        TxtCezhanSum.Text = CezhanSum(ListBox1.SelectedIndex + 1)

        TxtDate.Text = GuanCeRiqi(ListBox1.SelectedIndex + 1)
        TxtStarTime.Text = StarTime(ListBox1.SelectedIndex + 1)
        TxtEndTime.Text = EndTime(ListBox1.SelectedIndex + 1)
        TxtWendu.Text = Wendu(ListBox1.SelectedIndex + 1) & "℃"
        TxtTianQi.Text = TianQi(ListBox1.SelectedIndex + 1)
        TxtFengLi.Text = FengLi(ListBox1.SelectedIndex + 1)
        TxtSUNFangXiang.Text = SunFangXiang(ListBox1.SelectedIndex + 1)
        TxtChengXiang.Text = ChengXiang(ListBox1.SelectedIndex + 1)
        TxtFengXiang.Text = FengXiang(ListBox1.SelectedIndex + 1)

        ' This runs after the grade change above, so for LineType "1" or "2" these labels replace
        ' any that ComboBox4 just set. Any other LineType leaves TxtFangXiang and both labels as
        ' they were.
        If LineType(ListBox1.SelectedIndex + 1) = "1" Then
            TxtFangXiang.Text = "往测"
            Label1.Text = "往返测奇数站 BFFB"
            Label2.Text = "往返测偶数站 FBBF"
        End If
        If LineType(ListBox1.SelectedIndex + 1) = "2" Then
            TxtFangXiang.Text = "返测"
            Label1.Text = "往返测奇数站 FBBF"
            Label2.Text = "往返测偶数站 BFFB"
        End If
        ' All section grids are hidden first, so only the selected section's grid is visible
        ' afterwards.
        For RowIndex = 1 To ListBox1.Items.Count
            MyMsFlexGridArray(RowIndex).Visible = False
        Next RowIndex

        MyMsFlexGridArray(ListBox1.SelectedIndex + 1).Visible = True

        Exit Sub
' Any failure in this handler lands here, for example an array slot without a grid or an index
' outside an array.
errhandler:
        MsgBox("观测手簿表格未加载！", MsgBoxStyle.Question, "错误信息")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each radio handler enables only the format combo of its own instrument family and greys the
    ''' rest. RadioButton1's family uses a single file type, so all three combos stay disabled.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ComboBox1.Enabled = False
        ComboBox1.BackColor = Color.LightGray

        ComboBox2.Enabled = False
        ComboBox2.BackColor = Color.LightGray

        ComboBox3.Enabled = False
        ComboBox3.BackColor = Color.LightGray
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ComboBox1.Enabled = True
        ComboBox1.BackColor = Color.White

        ComboBox2.Enabled = False
        ComboBox2.BackColor = Color.LightGray

        ComboBox3.Enabled = False
        ComboBox3.BackColor = Color.LightGray
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ComboBox1.Enabled = False
        ComboBox1.BackColor = Color.LightGray

        ComboBox2.Enabled = True
        ComboBox2.BackColor = Color.White

        ComboBox3.Enabled = False
        ComboBox3.BackColor = Color.LightGray
    End Sub
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ComboBox1.Enabled = False
        ComboBox1.BackColor = Color.LightGray

        ComboBox2.Enabled = False
        ComboBox2.BackColor = Color.LightGray

        ComboBox3.Enabled = True
        ComboBox3.BackColor = Color.White
    End Sub


    ''' <summary>
    ''' The indicators refresh only when a key press reaches this handler. CapsLock and NumLock are
    ''' read from the keyboard's lock state rather than from the key that was pressed.
    ''' </summary>
    Private Sub FrmTrsLevel1234_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = "Insert" Then
            ToolStripStatusLabelINS.Enabled = True
        Else
            ToolStripStatusLabelINS.Enabled = False
        End If

        If Control.IsKeyLocked(Keys.CapsLock) Then
            ToolStripStatusLabelCAPS.Enabled = True
        Else
            ToolStripStatusLabelCAPS.Enabled = False
        End If

        If Control.IsKeyLocked(Keys.NumLock) Then
            ToolStripStatusLabelNUM.Enabled = True
        Else
            ToolStripStatusLabelNUM.Enabled = False
        End If
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        On Error GoTo errhandler

        ' Title and filter follow the checked radio button and, for RadioButton2–4, the format
        ' combo. A combo index other than 0 or 1 leaves the filter as the dialog last had it.
        If RadioButton1.Checked Then
            OpenFileDialog1.Title = " 请选择【天宝水准仪】观测文件"
            OpenFileDialog1.Filter = "天宝数据文件(*.DAT)|*.dat"
        ElseIf RadioButton2.Checked Then
            OpenFileDialog1.Title = " 请选择【徕卡水准仪】观测文件"
            If ComboBox1.SelectedIndex = 0 Then
                OpenFileDialog1.Filter = "徕卡 GSI文件(*.gsi)|*.gsi"
            ElseIf ComboBox1.SelectedIndex = 1 Then
                OpenFileDialog1.Filter = "徕卡 MDT文件(*.mdt)|*.mdt"
            End If
        ElseIf RadioButton3.Checked Then
            OpenFileDialog1.Title = " 请选择【索佳水准仪】观测文件"
            If ComboBox2.SelectedIndex = 0 Then
                OpenFileDialog1.Filter = "索佳 CSV1文件(*.cs1)|*.cs1"
            ElseIf ComboBox2.SelectedIndex = 1 Then
                OpenFileDialog1.Filter = "索佳 CSV2文件(*.cs2)|*.cs2"
            End If
        ElseIf RadioButton4.Checked Then
            OpenFileDialog1.Title = " 请选择【拓普康水准仪】观测文件"
            If ComboBox3.SelectedIndex = 0 Then
                OpenFileDialog1.Filter = "拓普康 DL1文件(*.dl1)|*.dl1"
            ElseIf ComboBox3.SelectedIndex = 1 Then
                OpenFileDialog1.Filter = "拓普康 TXT文件(*.txt)|*.txt"
            End If
        End If

        ' The dialog starts on the first filter with an empty file name each time.
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""

        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            ' FileName is stored before parsing and shown in the status bar after a successful
            ' load.
            FileName = OpenFileDialog1.FileName
            ' Grids from the previous load are cleared and hidden before parsing, using
            ' SectionCount as it stands at this point.
            For RowIndex = 1 To SectionCount
                MyMsFlexGridArray(RowIndex).Clear()
                MyMsFlexGridArray(RowIndex).Visible = False
            Next RowIndex
            ListBox1.Items.Clear()

            ' Every group, the list and all buttons are disabled while the parser runs, so the
            ' user cannot start a second open, a save or a check mid-parse. Only the progress
            ' pictures and labels are shown.
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
            GroupBox5.Enabled = False
            GroupBox6.Enabled = False
            GroupBox7.Enabled = False
            GroupBox5.Text = "测段路线"
            ListBox1.Enabled = False
            ButtonOpen.Enabled = False
            ButtonSaveEXCEL.Enabled = False
            ButtonSaveGaoCha.Enabled = False
            ButtonQCCheck.Enabled = False
            ButtonClose.Enabled = False

            PictureBox1.Visible = True
            PictureBox2.Visible = True
            PictureBox3.Visible = True
            Label24.Visible = True
            LabelBFB.Visible = True

            '新打开文件时，清空信息框
            TxtYQType.Text = ""
            TxtInstrumentGrade.Text = ""
            TxtInstrumentNumber.Text = ""
            TxtBiaoChiNum.Text = ""
            TxtFangXiang.Text = ""
            TxtObserver.Text = ""
            TxtCezhanSum.Text = ""
            TxtDate.Text = ""
            TxtStarTime.Text = ""
            TxtEndTime.Text = ""
            TxtWendu.Text = ""
            TxtTianQi.Text = ""
            TxtFengLi.Text = ""
            TxtSUNFangXiang.Text = ""
            TxtChengXiang.Text = ""
            TxtFengXiang.Text = ""

            YQType = ""
            InstrumentGrade = ""
            YQName = ""
            InstrumentSerial = ""


            ' The template grid is hidden, and only the progress bar minimum is set here.
            MyMSFlexGrid.Visible = False
            ToolStripStatusProgressBarBFB.Minimum = 0
            ' At most one parser is called, chosen by the same radio and combo tests used to build
            ' the filter. If no combination matches, none runs and the form simply unlocks.
            If RadioButton1.Checked = True Then
                OpenTrimble_DiNi03()
            End If
            If RadioButton2.Checked = True Then
                If ComboBox1.SelectedIndex = 0 Then
                    OpenLeicaDNA_GSI()
                ElseIf ComboBox1.SelectedIndex = 1 Then
                    OpenLeicaDNA_MDT()
                End If
            End If
            If RadioButton3.Checked = True Then
                If ComboBox2.SelectedIndex = 0 Then
                    OpenSJ_CSV1()
                ElseIf ComboBox2.SelectedIndex = 1 Then
                    OpenSJ_CSV2()
                End If
            End If

            If RadioButton4.Checked = True Then
                If ComboBox3.SelectedIndex = 0 Then
                    OpenTopconDL1()
                ElseIf ComboBox3.SelectedIndex = 1 Then
                    OpenTopconTXT()
                End If

            End If

            ' Unlocking after a successful parse also enables the save and check buttons that Load
            ' disabled.
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            GroupBox4.Enabled = True
            GroupBox5.Enabled = True
            GroupBox6.Enabled = True
            GroupBox7.Enabled = True

            ListBox1.Enabled = True
            PictureBox1.Visible = False
            ButtonOpen.Enabled = True
            ButtonSaveGaoCha.Enabled = True
            ButtonQCCheck.Enabled = True
            ButtonSaveEXCEL.Enabled = True
            ButtonClose.Enabled = True
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            PictureBox3.Visible = False
            Label24.Visible = False
            LabelBFB.Visible = False

            ListBox1.Focus()
            ToolStripStatusLabelFile.Text = FileName

        Else
            ' Cancel returns without touching the grids, list, fields or status bar.
            Exit Sub
        End If
        Exit Sub
' Errors from the dialog or any parser land here, and previous and partial results are cleared.
' The form is unlocked but the save and check buttons stay disabled, since no data is loaded. The
' header template grid is shown again at height 800, and the status bar file label is reset.
errhandler:
        For RowIndex = 1 To SectionCount
            MyMsFlexGridArray(RowIndex).Clear()
            MyMsFlexGridArray(RowIndex).Visible = False
        Next RowIndex
        ListBox1.Items.Clear()
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox4.Enabled = True
        GroupBox5.Enabled = True
        GroupBox6.Enabled = True
        GroupBox7.Enabled = True

        ListBox1.Enabled = True
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        Label24.Visible = False
        LabelBFB.Visible = False

        ButtonOpen.Enabled = True
        ButtonSaveGaoCha.Enabled = False
        ButtonQCCheck.Enabled = False
        ButtonSaveEXCEL.Enabled = False
        ButtonClose.Enabled = True

        MyMSFlexGrid.Visible = True
        MyMSFlexGrid.Height = 800
        ToolStripStatusLabelFile.Text = "打开文件路径"
        MsgBox("打开文件错误！", MsgBoxStyle.Critical, "错误信息")

    End Sub
End Class
