Option Explicit On
Imports System
Imports System.ComponentModel.TypeConverter
Imports System.Data.SqlClient
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Fan_Perfomance_Curve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor only builds the controls. The curve is first drawn by the Load handler,
    ''' which reads the model selected in SearchData, so SelectedModelIndex must point to a valid
    ''' entry before the form is shown.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The context menu and the tooltip were created with the components container, so
        ' disposing it releases them. The Finally block still lets the base form dispose its child
        ' controls if that step throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Fan_Perfomance_Curve))
        Me.pbGraph_VIEW = New System.Windows.Forms.PictureBox()
        Me.BT_PRINT = New System.Windows.Forms.Button()
        Me.ContextMenuPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.엑셀출력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.인쇄출력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.프린터선택ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pbGraph_PRINT = New System.Windows.Forms.PictureBox()
        Me.BT_CLOSE = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.MSG = New System.Windows.Forms.TextBox()
        CType(Me.pbGraph_VIEW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPrint.SuspendLayout()
        CType(Me.pbGraph_PRINT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbGraph_VIEW
        '
        Me.pbGraph_VIEW.AccessibleName = "Picture"
        Me.pbGraph_VIEW.BackColor = System.Drawing.Color.White
        Me.pbGraph_VIEW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_VIEW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_VIEW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph_VIEW.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph_VIEW.Margin = New System.Windows.Forms.Padding(0)
        Me.pbGraph_VIEW.Name = "pbGraph_VIEW"
        Me.pbGraph_VIEW.Size = New System.Drawing.Size(850, 587)
        Me.pbGraph_VIEW.TabIndex = 142
        Me.pbGraph_VIEW.TabStop = False
        '
        'BT_PRINT
        '
        Me.BT_PRINT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_PRINT.ContextMenuStrip = Me.ContextMenuPrint
        Me.BT_PRINT.Location = New System.Drawing.Point(713, 8)
        Me.BT_PRINT.Name = "BT_PRINT"
        Me.BT_PRINT.Size = New System.Drawing.Size(64, 27)
        Me.BT_PRINT.TabIndex = 0
        Me.BT_PRINT.Text = "출력"
        Me.BT_PRINT.UseVisualStyleBackColor = True
        '
        'ContextMenuPrint
        '
        Me.ContextMenuPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.엑셀출력ToolStripMenuItem, Me.인쇄출력ToolStripMenuItem, Me.프린터선택ToolStripMenuItem})
        Me.ContextMenuPrint.Name = "ContextMenuPrint"
        Me.ContextMenuPrint.Size = New System.Drawing.Size(135, 70)
        '
        '엑셀출력ToolStripMenuItem
        '
        Me.엑셀출력ToolStripMenuItem.Name = "엑셀출력ToolStripMenuItem"
        Me.엑셀출력ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.엑셀출력ToolStripMenuItem.Text = "엑셀출력"
        '
        '인쇄출력ToolStripMenuItem
        '
        Me.인쇄출력ToolStripMenuItem.Name = "인쇄출력ToolStripMenuItem"
        Me.인쇄출력ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.인쇄출력ToolStripMenuItem.Text = "인쇄출력"
        '
        '프린터선택ToolStripMenuItem
        '
        Me.프린터선택ToolStripMenuItem.Name = "프린터선택ToolStripMenuItem"
        Me.프린터선택ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.프린터선택ToolStripMenuItem.Text = "프린터선택"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "PERFORMANCE CURVE"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'pbGraph_PRINT
        '
        Me.pbGraph_PRINT.AccessibleName = "Picture"
        Me.pbGraph_PRINT.BackColor = System.Drawing.Color.White
        Me.pbGraph_PRINT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_PRINT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_PRINT.Location = New System.Drawing.Point(101, 30)
        Me.pbGraph_PRINT.Margin = New System.Windows.Forms.Padding(0)
        Me.pbGraph_PRINT.Name = "pbGraph_PRINT"
        Me.pbGraph_PRINT.Size = New System.Drawing.Size(1024, 600)
        Me.pbGraph_PRINT.TabIndex = 143
        Me.pbGraph_PRINT.TabStop = False
        '
        'BT_CLOSE
        '
        Me.BT_CLOSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_CLOSE.Location = New System.Drawing.Point(786, 8)
        Me.BT_CLOSE.Name = "BT_CLOSE"
        Me.BT_CLOSE.Size = New System.Drawing.Size(64, 27)
        Me.BT_CLOSE.TabIndex = 1
        Me.BT_CLOSE.Text = "닫기"
        Me.BT_CLOSE.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbGraph_VIEW)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbGraph_PRINT)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.MSG)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_CLOSE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_PRINT)
        Me.SplitContainer1.Size = New System.Drawing.Size(850, 638)
        Me.SplitContainer1.SplitterDistance = 587
        Me.SplitContainer1.TabIndex = 145
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(415, 403)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1.TabIndex = 0
        '
        'MSG
        '
        Me.MSG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MSG.Location = New System.Drawing.Point(3, 3)
        Me.MSG.Multiline = True
        Me.MSG.Name = "MSG"
        Me.MSG.ReadOnly = True
        Me.MSG.Size = New System.Drawing.Size(704, 36)
        Me.MSG.TabIndex = 2
        Me.MSG.Text = "가람공조 기술부에 문의후 적용바랍니다. 임의 적용시 가람공조 책임없음                   RPM 적용 검토필요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "가람공조 기술부 담당자 : " & _
            "홍길동 02)555-0100 engineer@garam.example"
        '
        'frm_Fan_Perfomance_Curve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 638)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Fan_Perfomance_Curve"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "성능곡선출력"
        CType(Me.pbGraph_VIEW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPrint.ResumeLayout(False)
        CType(Me.pbGraph_PRINT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' This box is docked to fill the upper split panel and shows the curve on screen. Because it
    ''' is added before pbGraph_PRINT, it sits in front of that box.
    ''' </summary>
    Friend WithEvents pbGraph_VIEW As PictureBox
    Public WithEvents BT_PRINT As Button
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' This box is the drawing target for printing and Excel output. Drawing_Curve sets its size
    ''' just before each of those draws, so its designer size of 1024x600 is not the one used.
    ''' </summary>
    Friend WithEvents pbGraph_PRINT As System.Windows.Forms.PictureBox
    Public WithEvents BT_CLOSE As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuPrint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 엑셀출력ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 인쇄출력ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 프린터선택ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This read-only note sits in the fixed lower panel. Drawing_Curve shows or hides it after
    ''' every draw, depending on the speed check.
    ''' </summary>
    Friend WithEvents MSG As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Drawing_Curve refills this catalogue record from the selected model on every draw, so it
    ''' never keeps values from an earlier selection.
    ''' </summary>
    Private _AMCA_CAT_T_REC As _AMCA_CATALOG_T_REC
    Private MIN_MAX_AMCA_REC As MIN_MAX_AMCA_STRUCT

    Dim DRWING_NOW As Boolean = False
    Private OPEN_화일명칭 As String
    Private SAVE_화일명칭 As String
    Private NOW_DATE As String
    ''' <summary>
    ''' These are untyped and therefore Object, so calls on them are late-bound.
    ''' </summary>
    Dim ExcelApp
    Dim xlBook
    Dim mysheet
    Dim PRINT_PRECIEW As Boolean = False

    ''' <summary>
    ''' The window sizes are set before the first draw, so the docked view box is drawn at its final
    ''' size.
    ''' </summary>
    Private Sub frm_Grahp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo ERROR_
        ' Users other than 태일 lose the Excel menu item and get a smaller window.
        If USER_REC.USER_GUBUN <> _사용자구분.태일 Then
            엑셀출력ToolStripMenuItem.Visible = False
            Me.Width = 738
            Me.Height = 657
        Else
            Me.Width = 866
            Me.Height = 677
        End If


        ' The curve must be drawn before the automatic export runs.
        Drawing_Curve()

        ' AUTODWG is a flag from outside this form. When it is set, the form goes straight from
        ' drawing to Excel output without waiting for the user.
        If AUTODWG Then
            PRINT_EXCELL()
        End If


' Normal completion also falls through here, so only a nonzero Err.Number is reported.
ERROR_:

        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf + "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Private Sub BT_CLOSE_Click(sender As Object, e As EventArgs) Handles BT_CLOSE.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Drawing_Curve redraws the selected model's curve. It loads the catalogue record, works out
    ''' the pressure unit code, the plotted pressure and whether to mark the operating point, and
    ''' then draws on one target box. If PRINTING and TO_EXCELL are both True, the PRINTING branch
    ''' runs. Any runtime error jumps to _ERROR, which reports it; the draw is not retried.
    ''' </summary>
    Public Sub Drawing_Curve(Optional PRINTING As Boolean = False,
                             Optional TO_EXCELL As Boolean = False)
        On Error GoTo _ERROR
        ' The cursor is reset at _ERROR on both the normal and the error path.
        Cursor.Current = Cursors.WaitCursor
        ' The catalogue lookup is keyed by the selected entry's FAN_DEFINE_REC. Every later test
        ' of TB_CAT_NO and TB_G_LIST_RPM reads the record filled here.
        READ__AMCA_CAT_T_REC(SearchData(SelectedModelIndex).FAN_DEFINE_REC, _AMCA_CAT_T_REC)

        ' This copies the selected definition into a field that is not declared in this form, so
        ' other code that reads FAN_DEFINE_REC sees the model drawn last.
        FAN_DEFINE_REC = SearchData(SelectedModelIndex).FAN_DEFINE_REC

        DRWING_NOW = True

        Dim 성능_ARRAY() As AMCA_Struct = Nothing
        Dim 소음_ARRAY() As _AMCA_소음 = Nothing

        Dim PA_BAR As Integer = 0
        ' "PA" is tested before "BAR", so "kPa" gives 2. A unit containing neither, such as
        ' "mmAq", gives 1.
        If UCase(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT).Contains("PA") = True Then
            PA_BAR = 2
        ElseIf UCase(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT).Contains("BAR") = True Then
            PA_BAR = 3
        Else
            PA_BAR = 1
        End If

        Dim 점_유무 As Boolean
        Dim 선택_유무 As Boolean

        Dim P As Double = SearchData(SelectedModelIndex).정압
        ' A nonzero design total pressure switches the plotted pressure from static to total.
        If _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS <> 0 Then P = SearchData(SelectedModelIndex).전압

        점_유무 = True
        ' Without a catalogue number, the operating point is not plotted.
        If _AMCA_CAT_T_REC.TB_CAT_NO = "" Then
            점_유무 = False
        End If

        ' The stored performance and noise strings are parsed into arrays here. The raw strings
        ' are also passed to DrawGraph_Array next to these arrays.
        Call AMCA_STRUCT_DATA_READ(SearchData(SelectedModelIndex).AMCA_성능, 성능_ARRAY)
        Call AMCA_STRUCT_SOUND_DATA_READ(SearchData(SelectedModelIndex).AMCA_소음, 소음_ARRAY)
        선택_유무 = False

        ' The speed check runs only when the catalogue lists speeds. Val returns 0 for a
        ' non-numeric last entry, so any positive speed would then count as over the limit and
        ' hide the point.
        If _AMCA_CAT_T_REC.TB_G_LIST_RPM <> "" Then
            Dim ARRAY() As String = _AMCA_CAT_T_REC.TB_G_LIST_RPM.TrimEnd(","c).Split(",")
            ' The last entry of the comma-separated RPM list is taken as the highest catalogued
            ' speed. For "900,1200,1500" and a selected speed of 1600, the operating point is not
            ' drawn. Trailing commas are trimmed first, so an empty entry is not taken as the
            ' last speed.
            If SearchData(SelectedModelIndex).회전수 > Val(ARRAY(ARRAY.GetUpperBound(0))) Then
                점_유무 = False
            End If
        End If

        ' Printing and Excel export draw on the hidden box at fixed sizes, 722x580 and 850x600.
        ' The on-screen view uses the docked box's current size.
        If PRINTING = True Then
            ' Resizing pbGraph_PRINT does not cause a redraw, because only pbGraph_VIEW has a
            ' Resize handler. The size set here is therefore what DrawGraph_Array gets.
            pbGraph_PRINT.Width = 722
            pbGraph_PRINT.Height = 580
            ' The three DrawGraph_Array calls differ only in the target box. Any change to the
            ' other arguments has to be made in all three branches.
            DrawGraph_Array(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC,
                            성능_ARRAY, 소음_ARRAY, Nothing, pbGraph_PRINT,
                            SearchData(SelectedModelIndex).AMCA_성능,
                            SearchData(SelectedModelIndex).AMCA_소음,
                            Nothing,
                            _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS,
                            SearchData(SelectedModelIndex).풍량, P, PA_BAR, 점_유무,
                            SearchData(SelectedModelIndex).회전수, False, 선택_유무, DB_CURVE_DISP,
                             _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_UNIT, False)
        ElseIf TO_EXCELL = True Then
            pbGraph_PRINT.Width = 850
            pbGraph_PRINT.Height = 600
            DrawGraph_Array(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC,
                            성능_ARRAY, 소음_ARRAY, Nothing, pbGraph_PRINT,
                            SearchData(SelectedModelIndex).AMCA_성능,
                            SearchData(SelectedModelIndex).AMCA_소음,
                            Nothing,
                            _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS,
                            SearchData(SelectedModelIndex).풍량, P, PA_BAR, 점_유무,
                            SearchData(SelectedModelIndex).회전수, False, 선택_유무, DB_CURVE_DISP,
                             _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_UNIT, False)
        Else
            ' The on-screen draw leaves pbGraph_VIEW at whatever size its docking gives it.
            DrawGraph_Array(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC,
                            성능_ARRAY, 소음_ARRAY, Nothing, pbGraph_VIEW,
                            SearchData(SelectedModelIndex).AMCA_성능,
                            SearchData(SelectedModelIndex).AMCA_소음,
                            Nothing,
                            _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS,
                            SearchData(SelectedModelIndex).풍량, P, PA_BAR, 점_유무,
                            SearchData(SelectedModelIndex).회전수, False, 선택_유무, DB_CURVE_DISP,
                             _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_UNIT, False)
        End If
        If _AMCA_CAT_T_REC.TB_G_LIST_RPM <> "" Then
            Dim ARRAY() As String = _AMCA_CAT_T_REC.TB_G_LIST_RPM.TrimEnd(","c).Split(",")
            ' This repeats the speed test from before drawing. MSG is shown exactly when the
            ' operating point was suppressed for overspeed.
            If SearchData(SelectedModelIndex).회전수 > Val(ARRAY(ARRAY.GetUpperBound(0))) Then
                MSG.Visible = True

            Else
                MSG.Visible = False
            End If
        Else
            MSG.Visible = False
        End If
        DRWING_NOW = False
' A normal run also reaches this label after the drawing flag is cleared. The cursor is restored
' on both paths.
_ERROR:
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf + "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Layout resizes of the docked view box trigger a full redraw, re-reading the catalogue record
    ''' each time.
    ''' </summary>
    Private Sub pbGraph_VIEW_Resize(sender As Object, e As EventArgs) Handles pbGraph_VIEW.Resize
        ' Resize uses the default arguments, so it always redraws the on-screen view and never the
        ' print box.
        Call Drawing_Curve()
    End Sub
End Class
