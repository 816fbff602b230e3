' Drives a fan performance catalog form: cascading combo boxes narrow fan type, detail, size and
' angle down to one entry of FAN_DEFINE_REC_, whose index is kept in FAN_DEFINE_REC_NO. The angle
' handler then loads outlet data and the curve table from the database, builds a default RPM list,
' and sets the graph ranges from the min/max results. DrawGraph_GRAPH validates the graph inputs
' with INPUT_CHEK and snapshots the form into _AMCA_CAT_T_REC through SAVE_DATA. It then draws on
' the view or print picture box and can export PDF and DXF files. The batch button repeats this
' for every catalog row in the grid.
Partial Public Class frm_QA_AMCA_NONE_CATALOG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the text boxes needed by one mode and reports the first failure in LBL_MESSAGE. It
    ''' returns False on that failure or on any runtime error, through the ET handler. A mode string
    ''' it does not recognise passes straight to True and resets the label. Val turns non-numeric
    ''' text into 0, so a blank or non-numeric count fails the "at least 4" check.
    ''' </summary>
    Function INPUT_CHEK(INIPUT_STR As String) As Boolean
        On Error GoTo ET
        INPUT_CHEK = False
        If INIPUT_STR = "DrawGraph_GRAPH" Then
            If Val(TB_G_CMM_Q.Text) < 4 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 갯수는 4 이상 입력하세요."
                Exit Function
            End If

            If Val(TB_G_CMM_S.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 시작은 0 이상을 입력하세요."
                Exit Function
            End If


            ' The end must be positive and strictly above the start. For example, start 10 and end
            ' 10 is rejected, while start 10 and end 11 passes.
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

            ' Either empty list fails the check. Focus and the message text are set only when the
            ' RPM list is the empty one.
            If TB_G_LIST_RPM.Text = "" Or
                TB_G_LIST_EFF.Text = "" Then
                LBL_MESSAGE.BackColor = Color.Yellow

                If TB_G_LIST_RPM.Text = "" Then
                    TB_G_LIST_RPM.Focus()
                    LBL_MESSAGE.Text = "RPM 리스트를 입력하세요."
                End If
                Exit Function
            End If
        End If

        INPUT_CHEK = True

        ' Success clears any earlier warning, so the yellow highlight only lasts while an input is
        ' invalid.
        LBL_MESSAGE.BackColor = Color.White
        LBL_MESSAGE.Text = "메세지"
        Exit Function
ET:
        If Err.Number <> 0 Then INPUT_CHEK = False
    End Function

    ''' <summary>
    ''' Shows the graph coordinate under the cursor as flow, pressure and outlet velocity. It uses
    ''' the scale and margins that the last drawing left in MIN_MAX_AMCA_REC.
    ''' </summary>
    Private Sub pbGraph_VIEW_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pbGraph_VIEW.MouseMove
        If INPUT_CHEK("DrawGraph_GRAPH") = False Then Exit Sub

        If IsNothing(MIN_MAX_AMCA_REC.G_LIST_CMM) Then Exit Sub
        ' Pixels are converted back to data units from the left plot edge. For example, with
        ' G_LIST_CMM(0)=0, margins totalling 100, SCALEX=2 and e.X=150, X = 0 + 50/2 = 25.
        Dim X As Double = MIN_MAX_AMCA_REC.G_LIST_CMM(0) + (e.X - (MIN_MAX_AMCA_REC.MARGINE_LR + MIN_MAX_AMCA_REC.MARGINE_LRLEFT)) / MIN_MAX_AMCA_REC.SCALEX
        ' Screen Y grows downward, so the offset is measured up from GY before dividing by the
        ' pressure scale.
        Dim Y As Double = MIN_MAX_AMCA_REC.G_LIST_MMAQ(0) + (MIN_MAX_AMCA_REC.GY - e.Y) / MIN_MAX_AMCA_REC.SCALE_정압
        ' Velocity is flow divided by 60 and then by the outlet area. For example, X=120 with area
        ' 0.5 gives 120/60/0.5 = 4.0 m/s.
        GRAPH_PT_DISP.Text = "" + Format(X, "0.#") + "," + Format(Y, "0.#") + "," + Format(X / 60 / Val(TB_DIM_OUT_AREA.Text), "0.0") + " m/s"
    End Sub

    ''' <summary>
    ''' Batch-draws the performance chart for every row of CATGRID_T after the user confirms. This
    ''' can take a long time because each row is loaded and drawn in turn.
    ''' </summary>
    Private Sub BT_성능전체작성_Click(sender As Object, e As EventArgs) Handles BT_성능전체작성.Click
        Dim I As Integer
        If CATGRID_T.RowCount <= 0 Then
            MY_MSG_BOX("카다로그 검색후 실행하세요.")
            Exit Sub
        End If
        If MY_MSG_BOX("검색된 카다로그 전체의 성능도표를 작성하시겠습니까?" & vbCrLf &
                      "시간이 많이 걸리므로 퇴근시나 점심시간을 이용하세요." & vbCrLf &
                      "정압유효차이 와 RPM STEP을 입력하시면 전체 적용가능합니다.",
                      MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The pressure-difference and RPM-step values typed before the run are captured here. They
        ' are written back after each row is loaded, so the same values apply to every catalog, as
        ' the prompt tells the user.
        Dim mmaq_diff As String = TB_MMAQ_DIFF.Text
        Dim rpm_step As String = TB_RPM_STEP.Text
        For I = 0 To CATGRID_T.RowCount - 1
            CATALOG_DISP(I, False)

            If INPUT_CHEK("DrawGraph_GRAPH") = False Then
            Else
                TB_MMAQ_DIFF.Text = mmaq_diff
                TB_RPM_STEP.Text = rpm_step
                ' Lets the form repaint and process pending messages between rows of the long
                ' loop.
                Application.DoEvents()
                MAKE_GRID_CMM_MMAQ(False)
            End If
        Next I

        ' Called once with -1 after the loop finishes.
        CATALOG_DISP(-1, False)
    End Sub

    Private Sub CB_PRINT_OPTION_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_PRINT_OPTION.SelectedIndexChanged
        ' The DXF test comes first, so an option containing both words turns drawing output on.
        ' Any other option leaves the checkbox as it is.
        If CB_PRINT_OPTION.Text.Contains("DXF") Then
            CB_PRINT_DWG.Checked = True
        ElseIf CB_PRINT_OPTION.Text.Contains("도표만") Then
            CB_PRINT_DWG.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the current form values into _AMCA_CAT_T_REC, which DrawGraph_Array reads. Most
    ''' fields are stored as raw text.
    ''' </summary>
    Sub SAVE_DATA()
        _AMCA_CAT_T_REC.TB_CAT_NO = TB_CAT_NO.Text
        _AMCA_CAT_T_REC.TB_FANTYPE = TB_FANTYPE.Text
        _AMCA_CAT_T_REC.TB_FAN_TYPE_DETAIL = TB_FAN_TYPE_DETAIL.Text
        _AMCA_CAT_T_REC.TB_FAN_ANGLE = TB_FAN_ANGLE.Text
        _AMCA_CAT_T_REC.TB_FANMODEL = TB_FANMODEL.Text
        _AMCA_CAT_T_REC.TB_FANSIZE = TB_FANSIZE.Text
        _AMCA_CAT_T_REC.TB_FANSERIES = TB_FANSERIES.Text
        _AMCA_CAT_T_REC.TB_VERSION = TB_VERSION.Text
        _AMCA_CAT_T_REC.TB_WHEEL_DIA = TB_WHEEL_DIA.Text
        _AMCA_CAT_T_REC.TB_TIP_SPEED = TB_TIP_SPEED.Text
        _AMCA_CAT_T_REC.TB_DIM_OUT_X = TB_DIM_OUT_X.Text
        _AMCA_CAT_T_REC.TB_DIM_OUT_Y = TB_DIM_OUT_Y.Text
        _AMCA_CAT_T_REC.TB_DIM_OUT_AREA = TB_DIM_OUT_AREA.Text
        _AMCA_CAT_T_REC.TB_CLASS1 = TB_CLASS1.Text
        _AMCA_CAT_T_REC.TB_CLASS2 = TB_CLASS2.Text

        _AMCA_CAT_T_REC.TB_CLASS1_CONST = TB_CLASS1_CONST.Text
        _AMCA_CAT_T_REC.TB_CLASS2_CONST = TB_CLASS2_CONST.Text


        _AMCA_CAT_T_REC.TB_LIST_CMM = TB_LIST_CMM.Text
        _AMCA_CAT_T_REC.TB_LIST_MMAQ = TB_LIST_MMAQ.Text
        _AMCA_CAT_T_REC.TB_MMAQ_DIFF = TB_MMAQ_DIFF.Text

        _AMCA_CAT_T_REC.TB_G_LIST_RPM = TB_G_LIST_RPM.Text
        _AMCA_CAT_T_REC.TB_G_CMM_S = TB_G_CMM_S.Text
        _AMCA_CAT_T_REC.TB_G_CMM_E = TB_G_CMM_E.Text
        _AMCA_CAT_T_REC.TB_G_CMM_Q = TB_G_CMM_Q.Text
        _AMCA_CAT_T_REC.TB_G_MMAQ_S = TB_G_MMAQ_S.Text
        _AMCA_CAT_T_REC.TB_G_MMAQ_E = TB_G_MMAQ_E.Text
        _AMCA_CAT_T_REC.TB_G_MMAQ_Q = TB_G_MMAQ_Q.Text
        _AMCA_CAT_T_REC.TB_G_KW_S = TB_G_KW_S.Text
        _AMCA_CAT_T_REC.TB_G_KW_E = TB_G_KW_E.Text
        _AMCA_CAT_T_REC.TB_G_KW_Q = TB_G_KW_Q.Text
        _AMCA_CAT_T_REC.TB_G_LIST_EFF = TB_G_LIST_EFF.Text

        _AMCA_CAT_T_REC.TB_MIN_CMM = TB_MIN_CMM.Text
        _AMCA_CAT_T_REC.TB_MAX_CMM = TB_MAX_CMM.Text
        _AMCA_CAT_T_REC.TB_MIN_MMAQ = TB_MIN_MMAQ.Text
        _AMCA_CAT_T_REC.TB_MAX_MMAQ = TB_MAX_MMAQ.Text
        _AMCA_CAT_T_REC.TB_MIN_KW = TB_MIN_KW.Text
        _AMCA_CAT_T_REC.TB_MAX_KW = TB_MAX_KW.Text
        _AMCA_CAT_T_REC.TB_MIN_ETAT = TB_MIN_ETAT.Text
        _AMCA_CAT_T_REC.TB_MAX_ETAT = TB_MAX_ETAT.Text

        _AMCA_CAT_T_REC.TB_COLOR_MMAQ = TB_COLOR_MMAQ.Text
        _AMCA_CAT_T_REC.TB_COLOR_KW = TB_COLOR_KW.Text
        _AMCA_CAT_T_REC.TB_COLOR_DBA = TB_COLOR_DBA.Text
        _AMCA_CAT_T_REC.TB_COLOR_EFF = TB_COLOR_EFF.Text
        _AMCA_CAT_T_REC.TB_DBA_ADD = TB_DBA_ADD.Text
        _AMCA_CAT_T_REC.TB_COLOR_USE_RANGE = TB_COLOR_USE_RANGE.Text


        ' The margins are stored as numbers, so non-numeric margin text becomes 0.
        _AMCA_CAT_T_REC.MARGINE_DOWN = Val(MARGINE_DOWN.Text)
        _AMCA_CAT_T_REC.MARGINE_UP = Val(MARGINE_UP.Text)
        _AMCA_CAT_T_REC.MARGINE_LR = Val(MARGINE_LR.Text)
        _AMCA_CAT_T_REC.MARGINE_LRLEFT = Val(MARGINE_LRLEFT.Text)
        _AMCA_CAT_T_REC.MARGINE_LRRIGHT = Val(MARGINE_LRRIGHT.Text)


        _AMCA_CAT_T_REC.TB_G_LIST_EFF_PT = TB_G_LIST_EFF_PT.Text
    End Sub

    ''' <summary>
    ''' Draws the performance graph for the fan entry chosen by FAN_DEFINE_REC_NO. The call order
    ''' matters: validate, snapshot the form, build the base spline, run the min/max calculation,
    ''' snapshot again, then draw.
    ''' </summary>
    Function DrawGraph_GRAPH() As Boolean
        Dim ss As Integer
        DrawGraph_GRAPH = False
        If INPUT_CHEK("DrawGraph_GRAPH") = False Then
            Exit Function
        End If

        ss = FAN_DEFINE_REC_NO

        ' Publishes the selected fan definition before GetBaseSPLINE runs. SplineData is then
        ' copied back from the same shared record.
        _FAN__Record_Define.FAN_DEFINE_REC = FAN_DEFINE_REC_(ss)

        SAVE_DATA()

        GetBaseSPLINE(FAN_DEFINE_REC_(ss).FAN_TYPE_NO,
                      FAN_DEFINE_REC_(ss).FAN_SIZE,
                      FAN_DEFINE_REC_(ss).FAN_ANGLE,
                      FAN_DEFINE_REC_(ss).OUT_LET_X,
                      FAN_DEFINE_REC_(ss).OUT_LET_Y, False, False)

        SplineData = _FAN__Record_Define.SplineData

        ' A failed min/max calculation stops the drawing before anything is rendered.
        If MIN_MAX_CALCULATION(False, False) = False Then _
           Exit Function

        ' Takes a second snapshot so the record reflects any text boxes changed by the min/max
        ' step.
        SAVE_DATA()

        풍량시작_PT = 0
        ' PRINT_NOW selects the target picture box. Every other argument is the same for both
        ' targets.
        If PRINT_NOW Then
            DrawGraph_Array(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC, Nothing, Nothing,
                            pbGraph_PRINT, pbGraph_PRINT, "", "", COLOR_COMBO, True, -1, -1, 0, True, -1, True, False, DB_CURVE, "CMH", True)
        Else
            DrawGraph_Array(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC, Nothing, Nothing,
                            pbGraph_VIEW, pbGraph_VIEW, "", "", COLOR_COMBO, True, -1, -1, 0, True, -1, True, False, DB_CURVE, "CMH", True)
        End If
        ' Export sequence for catalog output: kill the named process, zoom to extents, and turn
        ' off file dialogs so the SAVE commands run from the command line. It then copies the
        ' generated PDF into the dated folder under the model name, overwriting any existing copy.
        If 카다로그_DWG_ Then
            Kill_Process("ACROBAT.EXE")
            ACAD_SendCommand("ZOOM E ", AcadDoc_Project)
            ACAD_SendCommand("FILEDIA 0 ", AcadDoc_Project)
            If ACAD_PDF_MAKE(AcadDoc_Project) Then
                FileIO.FileSystem.CopyFile("C:\PDF.pdf",
                                           App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & _
                                           TB_FANMODEL.Text & ".PDF", True)
            End If
            ' Removes an existing DXF of this model in the dated folder before the save below
            ' writes it again.
            If FileIO.FileSystem.FileExists(App_Path & "\DOC\카다로그\" & NOW_DATE & "\" &
                                   TB_FANMODEL.Text & ".DXF") Then
                FileIO.FileSystem.DeleteFile(App_Path & "\DOC\카다로그\" & NOW_DATE & "\" &
                TB_FANMODEL.Text & ".DXF")
            End If


            If Not FileIO.FileSystem.FileExists(App_Path & "\DOC\카다로그\" & NOW_DATE & "\" &
                                   TB_FANMODEL.Text & ".DXF") Then
                AUTOCAD_EXIST_OPEN(App_Path & "\DOC\카다로그\" &
                TB_FANMODEL.Text & ".DXF", False)
            End If
            ' Each vbCrLf answers a follow-up prompt of the SAVE and QSAVE commands.
            ACAD_SendCommand("SAVE " & App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".dxf " & vbCrLf &
                             vbCrLf, AcadDoc_Project)

            ACAD_SendCommand("QSAVE " & vbCrLf & vbCrLf, AcadDoc_Project)
            ' Restores file dialogs after the scripted saves, then closes the document and hides
            ' the print picture box.
            ACAD_SendCommand("FILEDIA 1 ", AcadDoc_Project)

            AcadDoc_Project.Close()
            pbGraph_PRINT.Visible = False

            ' Removes the .bak file of this model from the dated folder.
            FileIO.FileSystem.DeleteFile(App_Path & "\DOC\카다로그\" & NOW_DATE & "\" &
                                 TB_FANMODEL.Text & ".bak")


        End If
    End Function

    ''' <summary>
    ''' First step of the selection cascade. It fills the detail list for the chosen type, and
    ''' selecting index 0 fires the detail handler.
    ''' </summary>
    Private Sub FAN_TYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB_FANTYPE.SelectedIndexChanged
        Dim FanDNAME As String = ""
        TB_FAN_TYPE_DETAIL.Items.Clear()

        For I = 0 To _FAN_INFO_REC_.GetUpperBound(0)
            ' Only consecutive repeats are skipped, because each name is compared with the last
            ' one added. The entries A, A, B, A give the list A, B, A.
            If _FAN_INFO_REC_(I).FanName = TB_FANTYPE.Text AndAlso
                _FAN_INFO_REC_(I).FanDName <> FanDNAME Then
                FanDNAME = _FAN_INFO_REC_(I).FanDName
                TB_FAN_TYPE_DETAIL.Items.Add(FanDNAME)
            End If
        Next I
        If TB_FAN_TYPE_DETAIL.Items.Count > 0 Then TB_FAN_TYPE_DETAIL.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Finds the FAN_DEFINE_NO for the chosen type and detail, then lists its sizes. The
    ''' wheel-diameter list is filled in parallel, so both lists share indexes.
    ''' </summary>
    Private Sub FAN_TYPE_DETAIL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB_FAN_TYPE_DETAIL.SelectedIndexChanged
        Dim FanSize As Double
        For I = 0 To _
            _FAN_INFO_REC_.GetUpperBound(0)
            If _FAN_INFO_REC_(I).FanName = TB_FANTYPE.Text And
                _FAN_INFO_REC_(I).FanDName = TB_FAN_TYPE_DETAIL.Text Then
                FAN_DEFINE_NO = _FAN_INFO_REC_(I).FAN_DEFINE_NO
                Exit For
            End If
        Next I

        FanSize = 0
        TB_FANSIZE.Items.Clear()
        TB_WHEEL_DIA.Items.Clear()
        For I = 0 To _
            FAN_DEFINE_REC_.GetUpperBound(0)
            If FAN_DEFINE_REC_(I).FAN_TYPE_NO = FAN_DEFINE_NO AndAlso
               FAN_DEFINE_REC_(I).FAN_SIZE <> FanSize Then
                FanSize = FAN_DEFINE_REC_(I).FAN_SIZE
                TB_FANSIZE.Items.Add(FanSize)
                TB_WHEEL_DIA.Items.Add(FAN_DEFINE_REC_(I).WING_DIA)
            End If
        Next I

        If TB_FANSIZE.Items.Count > 0 Then
            ' Selecting the first size fires the size handler, which continues the cascade.
            TB_FANSIZE.SelectedIndex = 0
            TB_WHEEL_DIA.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Lists every angle stored for the chosen type and size, in array order. Selecting the first
    ''' one fires the angle handler.
    ''' </summary>
    Private Sub FAN_SIZE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB_FANSIZE.SelectedIndexChanged
        Dim FanANGLE As Double = 0
        TB_FAN_ANGLE.Items.Clear()

        For I = 0 To FAN_DEFINE_REC_.GetUpperBound(0)
            If FAN_DEFINE_REC_(I).FAN_TYPE_NO = FAN_DEFINE_NO AndAlso
               FAN_DEFINE_REC_(I).FAN_SIZE = Val(TB_FANSIZE.Text) AndAlso
               FAN_DEFINE_REC_(I).FAN_SIZE = Val(TB_FANSIZE.Text) Then
                FanANGLE = FAN_DEFINE_REC_(I).FAN_ANGLE
                TB_FAN_ANGLE.Items.Add(FanANGLE)
            End If
        Next I

        If TB_FAN_ANGLE.Items.Count > 0 Then TB_FAN_ANGLE.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Last step of the cascade. It fixes FAN_DEFINE_REC_NO and loads the model, outlet and curve
    ''' data, then builds a default RPM list and the graph ranges.
    ''' </summary>
    Private Sub FAN_ANGLE_COMBO_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB_FAN_ANGLE.SelectedIndexChanged
        Dim cmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Dim I As Integer = 0
        Dim RPM As Double
        Dim commandText As String

        FAN_DEFINE_REC_NO = -1
        For I = 0 To FAN_DEFINE_REC_.GetUpperBound(0)
            If FAN_DEFINE_REC_(I).FAN_TYPE_NO = FAN_DEFINE_NO AndAlso
               FAN_DEFINE_REC_(I).FAN_SIZE = Val(TB_FANSIZE.Text) AndAlso
               FAN_DEFINE_REC_(I).FAN_SIZE = Val(TB_FANSIZE.Text) AndAlso
               FAN_DEFINE_REC_(I).FAN_ANGLE = Val(TB_FAN_ANGLE.Text) Then
                FAN_DEFINE_REC_NO = I
                Exit For
            End If
        Next I

        ' When no entry matches, the handler stops before touching the database, the text boxes or
        ' the grid.
        If FAN_DEFINE_REC_NO = -1 Then
            Exit Sub
        End If
        I = FAN_DEFINE_REC_NO

        commandText = "SELECT *  FROM " + TABLE_FAN_DATA_DEFINE_T +
            " WHERE FAN_TYPE_NO = ?" &
                      " AND  FAN_SIZE = ?" &
                       " AND FAN_ANGLE = ?"

        ' The OleDb placeholders are positional, so the AddWithValue calls must stay in the same
        ' order as the ? marks. The parameter names are not used for matching.
        cmd = New OleDb.OleDbCommand(commandText, SQL_CON)
        cmd.Parameters.AddWithValue("@FAN_TYPE_NO", FAN_DEFINE_REC_(I).FAN_TYPE_NO)
        cmd.Parameters.AddWithValue("@FAN_SIZE", Val(TB_FANSIZE.Text))
        cmd.Parameters.AddWithValue("@FAN_ANGLE", Val(TB_FAN_ANGLE.Text))

        reader = cmd.ExecuteReader()

        TB_FANMODEL.Text = FAN_DEFINE_REC_(I).MODEL_NAME

        ' A database row overrides the in-memory wheel diameter and outlet size. If no row is
        ' found, the values come from FAN_DEFINE_REC_.
        If reader.Read() Then
            DATA_READ_DB(reader, "WING_DIA", TB_WHEEL_DIA.Text)
            DATA_READ_DB(reader, "OUT_LET_X", TB_DIM_OUT_X.Text)
            DATA_READ_DB(reader, "OUT_LET_Y", TB_DIM_OUT_Y.Text)
        Else
            TB_WHEEL_DIA.Text = FAN_DEFINE_REC_(I).WING_DIA
            TB_DIM_OUT_X.Text = FAN_DEFINE_REC_(I).OUT_LET_X
            TB_DIM_OUT_Y.Text = FAN_DEFINE_REC_(I).OUT_LET_Y
        End If
        reader.Close()

        If TB_FANTYPE.Text = "AIR FOIL FAN-H" Then
            TB_FANSERIES.Text = "HAK Series"
        Else
            TB_FANSERIES.Text = "Dorrerix " & TB_FANTYPE.Text & " " & TB_FAN_TYPE_DETAIL.Text & " Series"
        End If
        START_CMM.Text = FAN_DEFINE_REC_(I).START_CMM
        END_CMM.Text = FAN_DEFINE_REC_(I).END_CMM

        ' A class RPM is written only when it is positive. Otherwise the text box keeps its
        ' previous value.
        If FAN_DEFINE_REC_(I).CLASS_1_RPM > 0 Then
            TB_CLASS1.Text = FAN_DEFINE_REC_(I).CLASS_1_RPM
        End If

        If FAN_DEFINE_REC_(I).CLASS_2_RPM > 0 Then
            TB_CLASS2.Text = FAN_DEFINE_REC_(I).CLASS_2_RPM
        End If

        TB_SEARCH_RPM.Text = "성능데이타 RPM : " & FAN_DEFINE_REC_(I).SEARCHRPM

        commandText = "SELECT CMM, MMAQ, BKW,DBA  FROM " + TABLE_FAN_PER_SEARCH_T +
        " WHERE FAN_TYPE_NO = ?" &
        " AND  FAN_SIZE = ?" &
        " AND FAN_ANGLE = ?" &
         " order by CMM "

        cmd = New OleDb.OleDbCommand(commandText, SQL_CON)
        cmd.Parameters.AddWithValue("@FAN_TYPE_NO", FAN_DEFINE_REC_(I).FAN_TYPE_NO)
        cmd.Parameters.AddWithValue("@FAN_SIZE", FAN_DEFINE_REC_(I).FAN_SIZE)
        cmd.Parameters.AddWithValue("@FAN_ANGLE", FAN_DEFINE_REC_(I).FAN_ANGLE)

        ' The curve points are ordered by CMM. The table is cleared before the fill so rows from
        ' the previous fan do not pile up.
        d_Adapter = New OleDb.OleDbDataAdapter(cmd)
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)

        T_table.Locale = Globalization.CultureInfo.InvariantCulture
        T_table.Clear()
        d_Adapter.Fill(T_table)
        CurveDataGrid.DataSource = T_table

        ' With fewer than 3 curve points, the RPM list and the graph ranges are left unchanged.
        If CurveDataGrid.RowCount < 3 Then Exit Sub


        TB_G_LIST_RPM.Text = ""
        RPM = FAN_DEFINE_REC_(I).SEARCHRPM

        ' Builds up to 10 speeds, 200 apart, starting 800 below the search RPM, and drops any that
        ' are not positive. A search RPM of 1000 gives 200 to 2000 (10 values), while 500 gives
        ' 100 to 1500 (8 values).
        RPM -= 800

        For I = 0 To 9
            If RPM > 0 Then
                If TB_G_LIST_RPM.Text <> "" Then TB_G_LIST_RPM.Text &= ","
                TB_G_LIST_RPM.Text &= RPM
            End If
            RPM += 200
        Next I

        MIN_MAX_CALCULATION(False, False)

        ' The graph end values are taken from the maxima left by the min/max calculation. Each
        ' axis is then given at least 4 divisions, which INPUT_CHEK requires for the CMM axis.
        TB_G_CMM_E.Text = TB_MAX_CMM.Text
        TB_G_MMAQ_E.Text = TB_MAX_MMAQ.Text
        TB_G_KW_E.Text = TB_MAX_KW.Text
        GRAPH_MAX_VALUE(Val(TB_G_CMM_E.Text), Val(TB_G_MMAQ_E.Text), Val(TB_G_KW_E.Text))
        If Val(TB_G_CMM_Q.Text) < 4 Then TB_G_CMM_Q.Text = "4"
        If Val(TB_G_MMAQ_Q.Text) < 4 Then TB_G_MMAQ_Q.Text = "4"
        If Val(TB_G_KW_Q.Text) < 4 Then TB_G_KW_Q.Text = "4"

        FEG_SELECT()
    End Sub
End Class
