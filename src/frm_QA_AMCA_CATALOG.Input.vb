' Validates graph input on the AMCA catalog form, keeps the chained fan-selection combo boxes in
' step with the fan definition arrays, and draws and exports the performance graph. Choosing a fan
' type fills the detail names, a detail fills the sizes and wheel diameters, a size fills the
' angles, and an angle resolves FAN_DEFINE_REC_NO and copies model, outlet and class values into
' the text boxes. DrawGraph_GRAPH runs INPUT_CHEK, MIN_MAX_CALCULATION and SAVE_DATA in that order
' before DrawGraph_Array renders, then may write PDF and DXF files. The handlers share
' FAN_DEFINE_NO, _AMCA_CAT_T_REC, MIN_MAX_AMCA_REC and the flags FORM_LOADING and PRINT_NOW.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO.Path
Imports System.IO.File
Imports System.IO.Directory
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks one of two groups of inputs, picked by the key string, and returns True only when
    ''' every check in that group passes; any other key skips all checks and passes. Each failure
    ''' paints LBL_MESSAGE yellow, writes a Korean hint and leaves with the default False.
    ''' </summary>
    Public Function INPUT_CHEK(ByVal INIPUT_STR As String) As Boolean
        '*******************************************************
        '           정 압 문 자 입 력
        '*******************************************************
        On Error GoTo INPUT_ERR
        INPUT_CHEK = False
        If INIPUT_STR = "DrawGraph_GRAPH" Then
            ' At least 4 CMM ticks are needed; Val turns blank or non-numeric text into 0, so an
            ' empty box fails here.
            If Val(TB_G_CMM_Q.Text) < 4 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 갯수는 4 이상 입력하세요."
                Exit Function
            End If
            If Val(TB_G_DBA_START.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "소음 시작은 0보다 크게 입력하세요."
                Exit Function
            End If
            ' The end must be positive and strictly above the start; start 40 with end 40 fails
            ' because 40 >= 40. The same rule is repeated below for the CMM and mmAq axes.
            If Val(TB_G_DBA_END.Text) <= 0 Or Val(TB_G_DBA_START.Text) >= Val(TB_G_DBA_END.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "소음 종료는 0 이상, 소음 시작보다 크게 입력하세요."
                Exit Function
            End If
            If Val(TB_G_CMM_S.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 시작은 0 이상을 입력하세요."
                Exit Function
            End If
            If Val(TB_G_CMM_E.Text) <= 0 Or Val(TB_G_CMM_S.Text) >= Val(TB_G_CMM_E.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 종료는 0 이상, 시작풍량보다 크게 입력하세요."
                Exit Function
            End If
            If Val(TB_G_MMAQ_S.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "mmAq X 축 시작은 0 이상을 입력하세요."
                Exit Function
            End If
            If Val(TB_G_MMAQ_E.Text) <= 0 Or Val(TB_G_MMAQ_S.Text) >= Val(TB_G_MMAQ_E.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "mmAq X 축 종료는 0 이상, 시작mmAq보다 크게 입력하세요."
                Exit Function
            End If
        ElseIf INIPUT_STR = "MIN_MAX_CALCULATION" Then
            ' This branch is entered when any of the four inputs is missing, and the inner
            ' branches pick the message. An empty efficiency list or an empty curve grid falls to
            ' the Else branch and asks for performance data.
            If TB_G_LIST_RPM.Text = "" Or CurveDataGrid.RowCount <= 0 Or DataGrid소음.RowCount <= 0 Or TB_G_LIST_EFF.Text = "" Then
                LBL_MESSAGE.BackColor = Color.Yellow
                If TB_G_LIST_RPM.Text = "" Then
                    TB_G_LIST_RPM.Focus()
                    LBL_MESSAGE.Text = "RPM 리스트를 입력하세요."
                    Exit Function
                ElseIf DataGrid소음.RowCount <= 0 Then
                    LBL_MESSAGE.Text = "소음데이타를 기본자료를 입력하세요."
                    TB_AMCA_DBA.Focus()
                    Exit Function
                Else
                    LBL_MESSAGE.Text = "성능데이타를 기본자료를 입력하세요."
                    TB_AMCA_CURVE.Focus()
                    Exit Function
                End If
            ElseIf Val(TB_G_CMM_S.Text) = 0 And Val(TB_G_CMM_E.Text) = 0 And Val(TB_G_CMM_Q.Text) = 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "성능데이타를 기본자료를 입력하세요."
                TB_AMCA_CURVE.Focus()
                Exit Function
            End If
        End If


        ' Reached only when no check failed; the label is reset to its neutral text. Control then
        ' falls into INPUT_ERR, where Err.Number is 0, so True stands.
        INPUT_CHEK = True
        LBL_MESSAGE.BackColor = Color.White
        LBL_MESSAGE.Text = "메세지"
INPUT_ERR:
        If Err.Number <> 0 Then
            INPUT_CHEK = False
        End If
    End Function



    ''' <summary>
    ''' Shows the data point under the mouse by inverting the plot mapping. X is measured from the
    ''' combined left margins and scaled by SCALEX. Y is measured upward from baseline GY and scaled
    ''' by SCALE_정압. Each is offset by the first grid value.
    ''' </summary>
    Private Sub pbGraph_VIEW_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph_VIEW.MouseMove
        Dim G_XX As Double
        Dim G_YY As Double

        If INPUT_CHEK("DrawGraph_GRAPH") = False Then Exit Sub
        ' G_LIST_CMM stays Nothing until a graph has been computed, so mouse moves before the
        ' first draw are ignored.
        If MIN_MAX_AMCA_REC.G_LIST_CMM Is Nothing Then Exit Sub

        ' Example: G_LIST_CMM(0)=100, margins 50+30, SCALEX 2, e.X 180 gives 100 + (180-80)/2 =
        ' 150 CMM.
        G_XX = MIN_MAX_AMCA_REC.G_LIST_CMM(0) + (e.X - (MIN_MAX_AMCA_REC.MARGINE_LR + MIN_MAX_AMCA_REC.MARGINE_LRLEFT)) / MIN_MAX_AMCA_REC.SCALEX
        G_YY = MIN_MAX_AMCA_REC.G_LIST_MMAQ(0) + (MIN_MAX_AMCA_REC.GY - e.Y) / MIN_MAX_AMCA_REC.SCALE_정압

        ' Dividing CMM by 60 gives a per-second flow, and dividing that by the outlet area gives
        ' velocity; 150 CMM over an area of 0.5 shows 150/60/0.5 = 5.0 m/s.
        GRAPH_PT_DISP.Text = "" & Format(G_XX, "0.#") & " CMM " & Format(G_YY, "0.#") & " mmAq " & Format(G_XX / 60 / Val(TB_DIM_OUT_AREA.Text), "0.0") & " m/s"
    End Sub

    ''' <summary>
    ''' Loads each catalog row of CATGRID_T in turn with CATALOG_DISP and rebuilds its grid with
    ''' MAKE_GRID_CMM_MMAQ when that row's graph input validates; rows that fail are skipped
    ''' silently. Requires a non-empty search result and a Yes answer first.
    ''' </summary>
    Private Sub BT_성능전체작성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_성능전체작성.Click
        Dim i As Integer
        Dim R_MMAQ_DIFF, R_RPM_STEP As String

        If CATGRID_T.RowCount <= 0 Then
            MY_MSG_BOX("카다로그 검색후 실행하세요.")
            Exit Sub
        ElseIf MY_MSG_BOX("검색된 카다로그 전체의 성능도표를 작성하시겠습니까?" & vbCrLf & _
                          "시간이 많이 걸리므로 퇴근시나 점심시간을 이용하세요." & vbCrLf & _
                          "정압유효차이 와 RPM STEP을 입력하시면 전체 적용가능합니다.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Both values are captured before the loop because loading a row refills the form, and
        ' they are written back each time so every row uses the user's entries.
        R_MMAQ_DIFF = TB_MMAQ_DIFF.Text
        R_RPM_STEP = TB_RPM_STEP.Text

        For i = 0 To CATGRID_T.RowCount - 1
            CATALOG_DISP(i, False)
            If INPUT_CHEK("DrawGraph_GRAPH") Then
                TB_MMAQ_DIFF.Text = R_MMAQ_DIFF '전체성능 작성시 데이타사라지는거방지
                TB_RPM_STEP.Text = R_RPM_STEP

                ' Lets the form repaint and handle messages between rows of a long-running loop.
                Application.DoEvents()
                MAKE_GRID_CMM_MMAQ(False)
            End If
        Next i
        ' Index -1 lies outside the 0 to RowCount-1 range the loop used.
        CATALOG_DISP(-1, False)

    End Sub

    Private Sub CB_PRINT_OPTION_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_PRINT_OPTION.SelectedIndexChanged
        ' Only index 1 of the print option ticks the drawing checkbox; any other selection clears
        ' it.
        If CB_PRINT_OPTION.SelectedIndex = 1 Then
            CB_PRINT_DWG.Checked = True
        Else
            CB_PRINT_DWG.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Copies the form fields into _AMCA_CAT_T_REC, which DrawGraph_Array reads, so it must run
    ''' after edits and before drawing. Values stay as text except the margins.
    ''' </summary>
    Sub SAVE_DATA()
        _AMCA_CAT_T_REC.TB_CAT_NO = Me.TB_CAT_NO.Text
        _AMCA_CAT_T_REC.TB_FANTYPE = Me.TB_FANTYPE.Text
        _AMCA_CAT_T_REC.TB_FANMODEL = Me.TB_FANMODEL.Text
        _AMCA_CAT_T_REC.TB_FANSIZE = Me.TB_FANSIZE.Text
        _AMCA_CAT_T_REC.TB_FANSERIES = Me.TB_FANSERIES.Text
        _AMCA_CAT_T_REC.TB_VERSION = Me.TB_VERSION.Text
        _AMCA_CAT_T_REC.TB_성능자료 = Me.TB_성능자료.Text
        _AMCA_CAT_T_REC.TB_소음자료 = Me.TB_소음자료.Text
        _AMCA_CAT_T_REC.TB_SOUND_DIST = Me.TB_SOUND_DIST.Text
        _AMCA_CAT_T_REC.TB_WHEEL_DIA = Me.TB_WHEEL_DIA.Text
        _AMCA_CAT_T_REC.TB_TIP_SPEED = Me.TB_TIP_SPEED.Text
        _AMCA_CAT_T_REC.TB_DIM_OUT_X = Me.TB_DIM_OUT_X.Text
        _AMCA_CAT_T_REC.TB_DIM_OUT_Y = Me.TB_DIM_OUT_Y.Text
        _AMCA_CAT_T_REC.TB_DIM_OUT_AREA = Me.TB_DIM_OUT_AREA.Text
        _AMCA_CAT_T_REC.TB_CLASS1 = Me.TB_CLASS1.Text
        _AMCA_CAT_T_REC.TB_CLASS2 = Me.TB_CLASS2.Text
        _AMCA_CAT_T_REC.TB_CLASS1_CONST = Me.TB_CLASS1_CONST.Text
        _AMCA_CAT_T_REC.TB_CLASS2_CONST = Me.TB_CLASS2_CONST.Text
        _AMCA_CAT_T_REC.TB_LIST_CMM = Me.TB_LIST_CMM.Text
        _AMCA_CAT_T_REC.TB_LIST_MMAQ = Me.TB_LIST_MMAQ.Text
        _AMCA_CAT_T_REC.TB_MMAQ_DIFF = Me.TB_MMAQ_DIFF.Text
        _AMCA_CAT_T_REC.TB_G_CMM_START = Me.TB_G_CMM_START.Text
        _AMCA_CAT_T_REC.TB_G_CMM_USE_START = Me.TB_G_CMM_USE_START.Text
        _AMCA_CAT_T_REC.TB_G_CMM_USE_END = Me.TB_G_CMM_USE_END.Text
        _AMCA_CAT_T_REC.TB_G_DBA_START = Me.TB_G_DBA_START.Text
        _AMCA_CAT_T_REC.TB_G_DBA_END = Me.TB_G_DBA_END.Text
        _AMCA_CAT_T_REC.TB_G_DBA_STEP = Me.TB_G_DBA_STEP.Text
        _AMCA_CAT_T_REC.TB_풍량시작_CMS = Me.TB_풍량시작_CMS.Text
        _AMCA_CAT_T_REC.TB_풍량종료_CMS = Me.TB_풍량종료_CMS.Text
        _AMCA_CAT_T_REC.TB_풍량시작_PT = Me.TB_풍량시작_PT.Text
        _AMCA_CAT_T_REC.TB_풍량종료_PT = Me.TB_풍량종료_PT.Text
        _AMCA_CAT_T_REC.TB_G_LIST_RPM = Me.TB_G_LIST_RPM.Text
        _AMCA_CAT_T_REC.TB_G_CMM_S = Me.TB_G_CMM_S.Text
        _AMCA_CAT_T_REC.TB_G_CMM_E = Me.TB_G_CMM_E.Text
        _AMCA_CAT_T_REC.TB_G_CMM_Q = Me.TB_G_CMM_Q.Text
        _AMCA_CAT_T_REC.TB_G_MMAQ_S = Me.TB_G_MMAQ_S.Text
        _AMCA_CAT_T_REC.TB_G_MMAQ_E = Me.TB_G_MMAQ_E.Text
        _AMCA_CAT_T_REC.TB_G_MMAQ_Q = Me.TB_G_MMAQ_Q.Text
        _AMCA_CAT_T_REC.TB_G_KW_S = Me.TB_G_KW_S.Text
        _AMCA_CAT_T_REC.TB_G_KW_E = Me.TB_G_KW_E.Text
        _AMCA_CAT_T_REC.TB_G_KW_Q = Me.TB_G_KW_Q.Text
        _AMCA_CAT_T_REC.TB_G_LIST_EFF = Me.TB_G_LIST_EFF.Text
        _AMCA_CAT_T_REC.TB_MIN_CMM = Me.TB_MIN_CMM.Text
        _AMCA_CAT_T_REC.TB_MAX_CMM = Me.TB_MAX_CMM.Text
        _AMCA_CAT_T_REC.TB_MIN_MMAQ = Me.TB_MIN_MMAQ.Text
        _AMCA_CAT_T_REC.TB_MAX_MMAQ = Me.TB_MAX_MMAQ.Text
        _AMCA_CAT_T_REC.TB_MIN_KW = Me.TB_MIN_KW.Text
        _AMCA_CAT_T_REC.TB_MAX_KW = Me.TB_MAX_KW.Text
        _AMCA_CAT_T_REC.TB_MIN_DBA = Me.TB_MIN_DBA.Text
        _AMCA_CAT_T_REC.TB_MAX_DBA = Me.TB_MAX_DBA.Text
        _AMCA_CAT_T_REC.TB_MIN_ETAT = Me.TB_MIN_ETAT.Text
        _AMCA_CAT_T_REC.TB_MAX_ETAT = Me.TB_MAX_ETAT.Text
        _AMCA_CAT_T_REC.TB_COLOR_MMAQ = Me.TB_COLOR_MMAQ.Text
        _AMCA_CAT_T_REC.TB_COLOR_KW = Me.TB_COLOR_KW.Text
        ' "NONE" in any letter case for the noise colour is replaced by magenta in the text box
        ' itself, so the record never receives it.
        If UCase(TB_COLOR_DBA.Text) = "NONE" Then
            TB_COLOR_DBA.Text = "magenta"
        End If
        _AMCA_CAT_T_REC.TB_COLOR_DBA = Me.TB_COLOR_DBA.Text
        _AMCA_CAT_T_REC.TB_COLOR_EFF = Me.TB_COLOR_EFF.Text
        _AMCA_CAT_T_REC.TB_DBA_ADD = Me.TB_DBA_ADD.Text
        _AMCA_CAT_T_REC.TB_COLOR_USE_RANGE = Me.TB_COLOR_USE_RANGE.Text
        ' Margins go through Val, so blank or non-numeric text is stored as 0.
        _AMCA_CAT_T_REC.MARGINE_DOWN = Val(Me.MARGINE_DOWN.Text)
        _AMCA_CAT_T_REC.MARGINE_UP = Val(Me.MARGINE_UP.Text)
        _AMCA_CAT_T_REC.MARGINE_LR = Val(Me.MARGINE_LR.Text)
        _AMCA_CAT_T_REC.MARGINE_LRLEFT = Val(Me.MARGINE_LRLEFT.Text)
        _AMCA_CAT_T_REC.MARGINE_LRRIGHT = Val(Me.MARGINE_LRRIGHT.Text)
        _AMCA_CAT_T_REC.TB_G_LIST_EFF_PT = Me.TB_G_LIST_EFF_PT.Text

    End Sub
    ''' <summary>
    ''' Redraws on resize only while auto graph is checked and FORM_LOADING is True.
    ''' </summary>
    Private Sub pbGraph_VIEW_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbGraph_VIEW.SizeChanged
        If CB_AUTO_GRAPH.Checked = True And FORM_LOADING = True Then
            DrawGraph_GRAPH()
        End If
    End Sub
    Private Sub CB_AUTO_GRAPH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_AUTO_GRAPH.CheckedChanged
        If CB_AUTO_GRAPH.Checked And CB_AUTO_GRAPH.Checked And FORM_LOADING = True Then
            DrawGraph_GRAPH()
        End If
    End Sub
    ''' <summary>
    ''' Fills the detail combo with FanDName values for the chosen type. A name is skipped only when
    ''' it equals the one just added, so only adjacent duplicates in _FAN_INFO_REC_ are dropped.
    ''' </summary>
    Private Sub FAN_TYPE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_FANTYPE.SelectedIndexChanged
        Dim i As Integer
        Dim FAN_DETAIL_NAME As String = ""

        TB_FAN_TYPE_DETAIL.Items.Clear()
        For i = 0 To _FAN_INFO_REC_.GetUpperBound(0)
            If _FAN_INFO_REC_(i).FanName = TB_FANTYPE.Text Then
                If _FAN_INFO_REC_(i).FanDName <> FAN_DETAIL_NAME Then
                    FAN_DETAIL_NAME = _FAN_INFO_REC_(i).FanDName
                    TB_FAN_TYPE_DETAIL.Items.Add(FAN_DETAIL_NAME)
                End If
            End If
        Next i
        ' Setting SelectedIndex raises FAN_TYPE_DETAIL_SelectedIndexChanged, continuing the chain
        ' down to the angle.
        If TB_FAN_TYPE_DETAIL.Items.Count > 0 Then
            TB_FAN_TYPE_DETAIL.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Stores the FAN_DEFINE_NO of the first record matching type and detail; when none matches,
    ''' the earlier value remains. It then lists sizes with their wheel diameters.
    ''' </summary>
    Private Sub FAN_TYPE_DETAIL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_FAN_TYPE_DETAIL.SelectedIndexChanged
        Dim i As Integer
        Dim _FAN_SIZE As Double

        For i = 0 To _FAN_INFO_REC_.GetUpperBound(0)
            If _FAN_INFO_REC_(i).FanName = TB_FANTYPE.Text And _FAN_INFO_REC_(i).FanDName = TB_FAN_TYPE_DETAIL.Text Then
                FAN_DEFINE_NO = _FAN_INFO_REC_(i).FAN_DEFINE_NO
                Exit For
            End If
        Next i
        _FAN_SIZE = 0
        TB_FANSIZE.Items.Clear()
        TB_WHEEL_DIA.Items.Clear()
        For i = 0 To FAN_DEFINE_REC_.GetUpperBound(0)
            If FAN_DEFINE_REC_(i).FAN_TYPE_NO = FAN_DEFINE_NO Then
                ' Same adjacent-duplicate rule as the detail list; because the tracker starts at
                ' 0, a size of exactly 0 is never listed.
                If FAN_DEFINE_REC_(i).FAN_SIZE <> _FAN_SIZE Then
                    _FAN_SIZE = FAN_DEFINE_REC_(i).FAN_SIZE
                    ' Adding a size and its diameter together keeps both combos on the same index,
                    ' which FAN_ANGLE_COMBO relies on when it copies TB_FANSIZE.SelectedIndex.
                    TB_FANSIZE.Items.Add(_FAN_SIZE)
                    TB_WHEEL_DIA.Items.Add(FAN_DEFINE_REC_(i).WING_DIA)
                End If
            End If
        Next i
        If TB_FANSIZE.Items.Count > 0 Then
            TB_FANSIZE.SelectedIndex = 0
            TB_WHEEL_DIA.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Lists every angle recorded for the current FAN_DEFINE_NO and size, without removing
    ''' duplicates, then selects the first to fire the angle handler.
    ''' </summary>
    Private Sub FAN_SIZE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_FANSIZE.SelectedIndexChanged
        Dim i As Integer
        Dim _FAN_ANGLE As Double

        _FAN_ANGLE = 0
        TB_FAN_ANGLE.Items.Clear()
        For i = 0 To FAN_DEFINE_REC_.GetUpperBound(0)
            If FAN_DEFINE_REC_(i).FAN_TYPE_NO = FAN_DEFINE_NO Then
                If FAN_DEFINE_REC_(i).FAN_SIZE = Val(TB_FANSIZE.Text) Then
                    If FAN_DEFINE_REC_(i).FAN_SIZE = Val(TB_FANSIZE.Text) Then
                        _FAN_ANGLE = FAN_DEFINE_REC_(i).FAN_ANGLE
                        TB_FAN_ANGLE.Items.Add(_FAN_ANGLE)
                    End If
                End If
            End If
        Next i
        If TB_FAN_ANGLE.Items.Count > 0 Then
            TB_FAN_ANGLE.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Resolves FAN_DEFINE_REC_NO to the first record matching type number, size and angle, or -1
    ''' when none does, in which case no field changes.
    ''' </summary>
    Private Sub FAN_ANGLE_COMBO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_FAN_ANGLE.SelectedIndexChanged
        Dim i As Integer

        FAN_DEFINE_REC_NO = -1
        For i = 0 To FAN_DEFINE_REC_.GetUpperBound(0)
            If FAN_DEFINE_REC_(i).FAN_TYPE_NO = FAN_DEFINE_NO Then
                If FAN_DEFINE_REC_(i).FAN_SIZE = Val(TB_FANSIZE.Text) Then
                    If FAN_DEFINE_REC_(i).FAN_SIZE = Val(TB_FANSIZE.Text) Then
                        If FAN_DEFINE_REC_(i).FAN_ANGLE = Val(TB_FAN_ANGLE.Text) Then
                            FAN_DEFINE_REC_NO = i
                            Exit For
                        End If
                    End If
                End If
            End If
        Next i
        If FAN_DEFINE_REC_NO = -1 Then
            Exit Sub
        End If
        i = FAN_DEFINE_REC_NO
        TB_WHEEL_DIA.SelectedIndex = TB_FANSIZE.SelectedIndex
        TB_FANMODEL.Text = FAN_DEFINE_REC_(i).MODEL_NAME
        ' One fan type gets a fixed series name; all others build the series text from the type
        ' and detail selections.
        If TB_FANTYPE.Text = "AIR FOIL FAN-H" Then
            TB_FANSERIES.Text = "HAK Series"
        Else
            TB_FANSERIES.Text = "Dorrerix " & TB_FANTYPE.Text & " " & TB_FAN_TYPE_DETAIL.Text & " Series"
        End If
        TB_WHEEL_DIA.Text = FAN_DEFINE_REC_(i).WING_DIA
        TB_DIM_OUT_X.Text = FAN_DEFINE_REC_(i).OUT_LET_X
        TB_DIM_OUT_Y.Text = FAN_DEFINE_REC_(i).OUT_LET_Y
        ' Class RPMs are copied only when positive, so a zero leaves the previous text in place.
        If FAN_DEFINE_REC_(i).CLASS_1_RPM > 0 Then TB_CLASS1.Text = FAN_DEFINE_REC_(i).CLASS_1_RPM
        If FAN_DEFINE_REC_(i).CLASS_2_RPM > 0 Then TB_CLASS2.Text = FAN_DEFINE_REC_(i).CLASS_2_RPM

    End Sub
    ''' <summary>
    ''' When the wheel diameter changes, finds a record of the current type with that diameter and
    ''' the selected angle and copies its model and outlet sizes.
    ''' </summary>
    Private Sub TB_WHEEL_DIA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_WHEEL_DIA.SelectedIndexChanged
        Dim i As Integer

        If FAN_DEFINE_REC_ Is Nothing Then Exit Sub
        For i = 0 To FAN_DEFINE_REC_.GetUpperBound(0)
            If FAN_DEFINE_REC_(i).FAN_TYPE_NO = FAN_DEFINE_NO Then
                If Val(TB_WHEEL_DIA.Text) = FAN_DEFINE_REC_(i).WING_DIA Then
                    If FAN_DEFINE_REC_(i).FAN_ANGLE = Val(TB_FAN_ANGLE.Text) Then
                        Exit For
                    End If
                End If
            Else
                ' Leaves early when the last record is of another type.
                If i = FAN_DEFINE_REC_.GetUpperBound(0) Then
                    Exit Sub
                End If
            End If

        Next i
        ' When the loop finishes without Exit For, i ends at the upper bound plus one, so this
        ' skips the updates when nothing matched.
        If i > FAN_DEFINE_REC_.GetUpperBound(0) Then Exit Sub

        TB_FANMODEL.Text = FAN_DEFINE_REC_(i).MODEL_NAME

        TB_DIM_OUT_X.Text = FAN_DEFINE_REC_(i).OUT_LET_X
        TB_DIM_OUT_Y.Text = FAN_DEFINE_REC_(i).OUT_LET_Y


        ' Diameter times π divided by 60000; a diameter of 1000 gives 0.0523599, shown with up to
        ' seven decimals.
        TB_TIP_SPEED.Text = Format((Val(TB_WHEEL_DIA.Text) * System.Math.PI) / 60000, "0.0######")

    End Sub

    ''' <summary>
    ''' Validates the axes, computes the ranges through MIN_MAX_CALCULATION and saves the form into
    ''' _AMCA_CAT_T_REC before drawing; SAVE_DATA must come before DrawGraph_Array because the draw
    ''' reads that record.
    ''' </summary>
    Function DrawGraph_GRAPH() As Boolean

        DrawGraph_GRAPH = False
        If INPUT_CHEK("DrawGraph_GRAPH") = False Then
            DrawGraph_GRAPH = False
            Exit Function
        End If

        If MIN_MAX_CALCULATION(False) = False Then Exit Function

        SAVE_DATA()

        ' PRINT_NOW selects the print picture box as the target, otherwise the on-screen view; all
        ' other arguments are the same.
        If PRINT_NOW = True Then
            DrawGraph_Array(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, _
                            pbGraph_PRINT, pbGraph_PRINT, TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), _
                            TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), COLOR_COMBO, True, -1, -1, 0, True, -1, False, False, DB_CURVE, "CMH", True)
        Else
            DrawGraph_Array(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, _
                            pbGraph_VIEW, pbGraph_VIEW, TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), _
                            TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), COLOR_COMBO, True, -1, -1, 0, True, -1, False, False, DB_CURVE, "CMH", True)
        End If

        ' With the catalog drawing flag set, drives the CAD document by commands: zoom to extents
        ' and switch file dialogs off so the SAVE path is taken from the command text, then
        ' produce a PDF and copy it into the dated folder under the model name.
        If 카다로그_DWG_ = True Then
            Kill_Process("ACROBAT.EXE")
            ACAD_SendCommand("ZOOM E ", AcadDoc_Project)
            ACAD_SendCommand("FILEDIA 0 ", AcadDoc_Project)

            If ACAD_PDF_MAKE(AcadDoc_Project) = True Then
                CopyFile("C:\PDF.pdf", App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".PDF", True)
            End If


            ' An existing DXF in the dated folder is deleted first, so the next test normally
            ' finds it absent and opens the model's base DXF from the catalog folder.
            If FileExists(App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".DXF") Then
                DeleteFile(App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".DXF")
            End If
            If FileExists(App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".DXF") = False Then
                AUTOCAD_EXIST_OPEN(App_Path & "\DOC\카다로그\" & TB_FANMODEL.Text & ".DXF", False)
            End If
            ACAD_SendCommand("SAVE " & App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".dxf " & vbCrLf & vbCrLf, AcadDoc_Project)
            ACAD_SendCommand("QSAVE " & vbCrLf & vbCrLf, AcadDoc_Project)
            ' File dialogs are switched back on once both saves are sent.
            ACAD_SendCommand("FILEDIA 1 ", AcadDoc_Project)
            AcadDoc_Project.Close()

            pbGraph_PRINT.Visible = False


            ' Removes the .bak file of the same name from the dated folder.
            DeleteFile(App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".bak")
        End If


    End Function

End Class
