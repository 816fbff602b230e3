' Fills a copied Excel template sheet with one fan's catalog page: header cells come from the
' form's text boxes, the performance graph image is optionally pasted in, and a table of operating
' points is computed and written below. The table covers six speeds and nine flow points at each
' speed, scaled from SplineData by fan laws relative to FAN_DEFINE_REC.SEARCHRPM. It relies on
' ExcelApp, SplineData, MIN_MAX_AMCA_REC and _AMCA_CAT_T_REC already holding data when called. Any
' runtime error jumps to L0, which restores the cursor and shows the error number and description.
Partial Public Class frm_QA_AMCA_NONE_CATALOG
    Inherits System.Windows.Forms.Form



    Public Sub EXCELL_PRINT_PAGE_1()
        ' An error anywhere skips every remaining step, so a partly filled sheet can be left
        ' behind.
        On Error GoTo L0

        Me.Cursor = Cursors.WaitCursor

        Dim FTPFANNAME As String = Me.TB_FANMODEL.Text
        ORG_SHEET = "STD_SHEET"

        ExcelApp.Sheets(ORG_SHEET).Select()
        xlBook = ExcelApp.Workbooks
        SHEET_COPY(ORG_SHEET, FTPFANNAME, ExcelApp, mysheet, True)

        ' The copy is taken from ActiveSheet so that the rename applies to the new sheet and not
        ' the template; a model name Excel rejects as a sheet name raises an error to L0.
        mysheet = ExcelApp.ActiveSheet
        mysheet.Name = FTPFANNAME

        Dim FTP_CAT_NO = Me.TB_CAT_NO.Text
        If Val(Me.TB_CAT_NO.Text) <= 0# Then FTP_CAT_NO = "0"

        EXCELL_CELL_EDIT("AE", 4, Me.TB_FANMODEL.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("BJ", 4, Me.TB_FANTYPE.Text & " FAN", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("BJ", 6, Me.TB_FEG.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("D", 4, Me.TB_FANSERIES.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("J", 10, Me.TB_WHEEL_DIA.Text & " mm", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("X", 10, Me.TB_TIP_SPEED.Text, ExcelApp, mysheet)
        ' Val gives 0 for a blank or non-numeric Y, so the outlet is then shown as X alone instead
        ' of "X * Y".
        If Val(Me.TB_DIM_OUT_Y.Text) <= 0# Then
            EXCELL_CELL_EDIT("AO", 10, Me.TB_DIM_OUT_X.Text, ExcelApp, mysheet)
        Else
            EXCELL_CELL_EDIT("AO", 10, Me.TB_DIM_OUT_X.Text & " * " & Me.TB_DIM_OUT_Y.Text, ExcelApp, mysheet)
        End If
        EXCELL_CELL_EDIT("BD", 10, Me.TB_DIM_OUT_AREA.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("BQ", 10, Me.TB_CLASS1.Text & " rpm", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("CC", 10, Me.TB_CLASS2.Text & " rpm", ExcelApp, mysheet)

        Dim AMCA_EFF1_STR() As Double
        ' At least five values are needed (indices 0 to 4), otherwise indexing fails and control
        ' goes to L0.
        AMCA_EFF1_STR = Mod_Curve_CALCULATION.STRING_SPLIT(Me._AMCA_CAT_T_REC.TB_G_LIST_EFF_PT, False)

        Dim AMCA_EFF_STR(8) As Double

        ' The nine points keep the five listed flows at even indices and put a midpoint rounded to
        ' 0 decimals at each odd index, e.g. 100 and 150 give 125.
        AMCA_EFF_STR(0) = AMCA_EFF1_STR(0)
        AMCA_EFF_STR(1) = MY_ROUND((AMCA_EFF1_STR(1) - AMCA_EFF1_STR(0)) / 2 + AMCA_EFF1_STR(0), 0)
        AMCA_EFF_STR(2) = AMCA_EFF1_STR(1)
        AMCA_EFF_STR(3) = MY_ROUND((AMCA_EFF1_STR(2) - AMCA_EFF1_STR(1)) / 2 + AMCA_EFF1_STR(1), 0)
        AMCA_EFF_STR(4) = AMCA_EFF1_STR(2)
        AMCA_EFF_STR(5) = MY_ROUND((AMCA_EFF1_STR(3) - AMCA_EFF1_STR(2)) / 2 + AMCA_EFF1_STR(2), 0)
        AMCA_EFF_STR(6) = AMCA_EFF1_STR(3)
        AMCA_EFF_STR(7) = MY_ROUND((AMCA_EFF1_STR(4) - AMCA_EFF1_STR(3)) / 2 + AMCA_EFF1_STR(3), 0)
        AMCA_EFF_STR(8) = AMCA_EFF1_STR(4)


        ' The speeds are the first and last LIST_RPM entries plus four evenly spaced between them,
        ' each rounded up to an even number: min 1000, max 2005 gives 1401 at i=1, then
        ' 1401/2=700.5 rounds up to 701, giving 1402.
        Dim RPM_STR(5) As Integer
        RPM_STR(0) = MIN_MAX_AMCA_REC.LIST_RPM(0)
        RPM_STR(5) = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0))

        For i = 1 To 4
            RPM_STR(i) = MIN_MAX_AMCA_REC.LIST_RPM(0) + i * (RPM_STR(5) - RPM_STR(0)) / 5
            RPM_STR(i) = MY_ROUND_UP(RPM_STR(i) / 2, 0) * 2
        Next i
        '그래프
        If Me.CB_PRINT_OPTION.SelectedIndex = 0 Then
            mysheet.Range("E12").Select()
            ' 클립보드에 성능곡선 그래프 데이터를 복사
            Clipboard.SetImage(Me.pbGraph_PRINT.BackgroundImage)
            mysheet.Paste()

            ExcelApp.Selection.ShapeRange.LockAspectRatio = _FAN__Record_Define.msoFalse
            ' The aspect ratio is unlocked first so that width and height are each scaled to 54%
            ' from the top-left corner.
            ExcelApp.Selection.ShapeRange.ScaleWidth(0.54, _FAN__Record_Define.msoFalse, _FAN__Record_Define.msoScaleFromTopLeft)
            ExcelApp.Selection.ShapeRange.ScaleHeight(0.54, _FAN__Record_Define.msoFalse, _FAN__Record_Define.msoScaleFromTopLeft)
        End If

        Dim sc, RPM, ABS_NC As Double

        ' Each array is one element longer than SplineData, and the curve is stored from index 1
        ' upward.
        Dim xls_ys(SplineData.GetUpperBound(0) + 1) As Double
        Dim xls_delta_ps(SplineData.GetUpperBound(0) + 1) As Double
        Dim xls_ABS_P(SplineData.GetUpperBound(0) + 1) As Double
        Dim xls_lws(SplineData.GetUpperBound(0) + 1) As Double

        Dim sv As Integer

        For i = 0 To 5

            sv = RPM_STR(i)

            For k = 0 To SplineData.GetUpperBound(0)

                ' Fan laws with ratio r = speed / SEARCHRPM: flow scales by r, pressure by r²,
                ' power by r³, and noise adds 50·log10(r). For r=2 these give ×2, ×4, ×8 and about
                ' +15 dB; a noise value of 0 or less stays 0.
                xls_ys(k + 1) = SplineData(k).풍량 * (sv / _FAN__Record_Define.FAN_DEFINE_REC.SEARCHRPM)
                xls_delta_ps(k + 1) = SplineData(k).정압 * ((sv / _FAN__Record_Define.FAN_DEFINE_REC.SEARCHRPM) ^ 2)
                xls_ABS_P(k + 1) = SplineData(k).축동력 * ((sv / _FAN__Record_Define.FAN_DEFINE_REC.SEARCHRPM) ^ 3)


                If SplineData(k).소음 <= 0 Then
                    xls_lws(k + 1) = 0
                Else
                    xls_lws(k + 1) = SplineData(k).소음 + 50 * Math.Log((sv / _FAN__Record_Define.FAN_DEFINE_REC.SEARCHRPM)) / Math.Log(10)
                End If


            Next k

            For k = 0 To AMCA_EFF_STR.GetUpperBound(0)

                ' The target flow is scaled by the same ratio, so it falls on the scaled curve.
                sc = AMCA_EFF_STR(k) * (sv / _FAN__Record_Define.FAN_DEFINE_REC.SEARCHRPM)

                Dim delta_p_Shot01 As Double = getCurvePt(sc, xls_ys, xls_delta_ps)
                Dim ABS_P_Shot01 As Double = getCurvePt(sc, xls_ys, xls_ABS_P)


                Dim tip_speed As Double = CalcDynamicPress(sc, _FAN__Record_Define.FAN_DEFINE_REC.OUT_LET_X, _FAN__Record_Define.FAN_DEFINE_REC.OUT_LET_Y)
                ' Total pressure is the interpolated static pressure plus the CalcDynamicPress
                ' result for this flow and the outlet size.
                Dim delta_T As Double = delta_p_Shot01 + tip_speed

                ' Efficiency is flow × total pressure / 6120 / shaft power × 100.
                Dim NT_EFF_Shot01 As Double = (sc * delta_T) / 6120 / ABS_P_Shot01 * 100

                ' Noise is interpolated only when the first scaled noise point is positive; RPM
                ' and ABS_NC both hold that noise value.
                If xls_lws(1) > 0 Then
                    RPM = getCurvePt(sc, xls_ys, xls_lws)
                    ABS_NC = RPM
                Else
                    RPM = 0
                    ABS_NC = 0
                End If


                ' The first three speeds fill the left table (E to AO) and the last three the
                ' right one (AY to CI), with nine rows per speed from row 53: i=1,k=0 goes to row
                ' 62, i=4,k=8 to row 70.
                If i <= 2 Then

                    EXCELL_CELL_EDIT("E", 53 + k + (i * 9), CDbl(k + 1), ExcelApp, mysheet)

                    EXCELL_CELL_EDIT("K", 53 + k + (i * 9), CDbl(sv), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("Q", 53 + k + (i * 9), MY_ROUND(delta_T, 1), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("W", 53 + k + (i * 9), MY_ROUND(sc, 1), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("AC", 53 + k + (i * 9), MY_ROUND(ABS_P_Shot01, 2), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("AI", 53 + k + (i * 9), MY_ROUND(NT_EFF_Shot01, 1), ExcelApp, mysheet)

                    '소음 RPM을 이용
                    If ABS_NC > 0 Then
                        ' Noise is rounded up to a whole number and written only when positive.
                        EXCELL_CELL_EDIT("AO", 53 + k + (i * 9), MY_ROUND_UP(ABS_NC, 0), ExcelApp, mysheet)
                    End If

                Else

                    EXCELL_CELL_EDIT("AY", 53 + k + ((i - 3) * 9), CDbl(k + 1), ExcelApp, mysheet)

                    EXCELL_CELL_EDIT("BE", 53 + k + ((i - 3) * 9), CDbl(sv), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("BK", 53 + k + ((i - 3) * 9), MY_ROUND(delta_T, 1), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("BQ", 53 + k + ((i - 3) * 9), MY_ROUND(sc, 1), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("BW", 53 + k + ((i - 3) * 9), MY_ROUND(ABS_P_Shot01, 2), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("CC", 53 + k + ((i - 3) * 9), MY_ROUND(NT_EFF_Shot01, 1), ExcelApp, mysheet)
                    If ABS_NC > 0 Then
                        EXCELL_CELL_EDIT("CI", 53 + k + ((i - 3) * 9), MY_ROUND_UP(ABS_NC, 0), ExcelApp, mysheet)
                    End If
                End If

            Next k

        Next i

L0:
        ' L0 is reached both after normal completion and after an error; Err.Number is non-zero
        ' only in the second case, so only that case shows the message.
        Me.Cursor = Cursors.Default


        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

End Class
