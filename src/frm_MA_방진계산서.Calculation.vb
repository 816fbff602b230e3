' Sizes vibration isolators for a fan and its driver and shows the resulting isolation figures on
' this form. The combo boxes cascade through the isolation table. The model type fills the
' displacement list (Load변위량), the displacement fills the model list and its parallel HEIGHTTYPE
' array (LoadResultModel), and picking a model sets HEIGHTTYPE_GRP and runs RetriveResult.
' RetriveResult totals the weights, reads the matching rows into IsoData, and picks a row by load
' per mount or by a stored FAN_CODE. It then writes the spring and frequency results to the
' labels. SAVE_DATA and SAVE_DATA_LOAD copy the inputs to and from the shared
' _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD, whose SAVE_ flag stops the handlers from resetting restored
' selections to the first item unless FORM_LOADING is set.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports SergeUtils

Partial Public Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Result labels that RetriveResult writes: the motor-side and fan-side model lines, weight
    ''' totals, mount count, load per mount, spring constant, deflection, frequencies, efficiency,
    ''' transmissibility and level reduction.
    ''' </summary>
    Public WithEvents lbl_MDL_F As System.Windows.Forms.Label
    Public WithEvents lbl_MDL_M As System.Windows.Forms.Label
    Public WithEvents lbl_deltaV As System.Windows.Forms.Label
    Public WithEvents lbl_TR As System.Windows.Forms.Label
    Public WithEvents lbl_E As System.Windows.Forms.Label
    Public WithEvents lbl_fn As System.Windows.Forms.Label
    Public WithEvents lbl_fd As System.Windows.Forms.Label
    Public WithEvents lbl_d As System.Windows.Forms.Label
    Public WithEvents lbl_K As System.Windows.Forms.Label
    Public WithEvents lbl_EAWT As System.Windows.Forms.Label
    Public WithEvents lbl_n As System.Windows.Forms.Label
    Public WithEvents lbl_TOWT As System.Windows.Forms.Label
    Public WithEvents lbl_EIWT As System.Windows.Forms.Label
    Public WithEvents lbl_BOWT As System.Windows.Forms.Label

#Region " Type Defination....................."


    '        업체명
    '        MODEL
    '        사용하중
    '        변위량
    '        스프링정수
    '        HeightType
    '        높이그룹

    Private Structure _IsoDATA
        ''' <summary>
        ''' Holds one isolation table row as RetriveResult reads it into IsoData. ModelResult
        ''' carries the MODEL2 column, which is matched against the FAN_CODE fields and shown in the
        ''' result boxes.
        ''' </summary>
        Dim Model As String
        Dim ModelResult As String

        Dim 변위량 As Double
        Dim 사용하중 As Double
        Dim 스프링정수 As Double
        Dim HeightType As Boolean
        Dim 높이그룹 As Double
    End Structure

#End Region

    ' Variable DECLARATION.....................................



    Private Sub RetriveResult()
        Dim CODEF_CODEM As Boolean, CODEF_CODEM_GO As Boolean
        Dim TEMP_HeightType As Boolean
        Dim i As Double
        Dim RS_ISOL As OleDbDataReader
        Dim TEMP_INDEX As Short
        Dim Index As Short
        Dim RPM As Double
        Dim SQL_COMMAND As OleDbCommand
        Dim SQL As String

        ' Four slots for the comma-separated FAN_CODE. Judging by the labels below, fields 0 and 2
        ' are the motor-side MODEL2 and count, and fields 1 and 3 are the fan-side MODEL2 and
        ' count. When FAN_CODE is empty, the slots stay unset.
        Dim FAN_CODE_SPLIT(3) As String


        ' Val turns blank or non-numeric text into 0, so a missing base, bracket or concrete
        ' weight simply adds nothing.
        Weight1 = Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_BASE) + Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_BKT) + Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_CONCRET)
        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE <> "" Then
            FAN_CODE_SPLIT = Split(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE, ",")
            ' A stored FAN_CODE overrides the mount count with the sum of its two counts, e.g.
            ' "A,B,2,4" gives 6.
            _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY = _
                Val(FAN_CODE_SPLIT(2)) + Val(FAN_CODE_SPLIT(3))
        End If

        ' The mount count is never below 4, so every later division by ISOL_QTY uses at least 4.
        If Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY) < 4 Then
            _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY = 4
        End If

        ' Example: fan 200 + driver 100 + Weight1 100 gives Weight2 = 400, a total (TOWT) of 600
        ' and, with 4 mounts, 150 per mount (EAWT).
        Weight2 = Val(_MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_FAN) + _
                  Val(_MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_DRIVER) + Weight1
        lbl_BOWT.Text = Format(Val(_MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_FAN) + _
                  Val(_MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_DRIVER), "0.00")
        lbl_EIWT.Text = Format(Weight2, "0.00")
        lbl_TOWT.Text = Format(Weight2 * 1.5, "0.00")

        lbl_n.Text = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY
        ' This divides by the record's ISOL_QTY, floored at 4, as the selection and results
        ' below do.
        lbl_EAWT.Text = Format((Weight2 * 1.5) / IIf(Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY) < 4, 4, Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)), "0.00")
        ' Weight carries the 1.5 factor and drives both the row selection and every calculation
        ' below.
        Weight = Weight2 * 1.5

        ' RPM is the motor speed returned for the selected model's 모터KW and the motor pole count,
        ' frequency and maker. It is compared with the fan speed further down.
        RPM = GET_MOTORRPM(SearchData(SelectedModelIndex).모터KW, _
                           _MAIN_FORM_TABLE_T_REC.MOTOR_POLE, _
                           _MAIN_FORM_TABLE_T_REC.MOTOR_FREQUENCY, _
                           _MAIN_FORM_TABLE_T_REC.MOTOR_MANUFACTURE)


        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE <> "" Then

            FAN_CODE_SPLIT = Split(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE, ",")

            ' HEIGHTTYPE_GRP comes from the model picked in CBO_DELTA2. Rows are ordered by
            ' ascending 사용하중, so the first-fit search below settles on the smallest capacity that
            ' suffices.
            SQL = " SELECT * FROM " & TABLE_ISOLATION_T & " where HEIGHTTYPE = " & HEIGHTTYPE_GRP & _
                  " and ( MODEL2 = ? or MODEL2 = ?" & _
                  " )" & " order by 사용하중, MODEL, MODEL2"
        Else
            SQL = " SELECT * FROM " & TABLE_ISOLATION_T & " where HEIGHTTYPE = " & HEIGHTTYPE_GRP & _
                  " order by 사용하중, MODEL, MODEL2"
        End If


        SQL_COMMAND = New OleDbCommand(SQL, SQL_CON())
        ' OleDb placeholders are positional, so these two values must be added in the same order
        ' as the two MODEL2 markers; the parameter names are ignored.
        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE <> "" Then
            SQL_COMMAND.Parameters.AddWithValue("@Model2M", If(FAN_CODE_SPLIT(0), ""))
            SQL_COMMAND.Parameters.AddWithValue("@Model2F", If(FAN_CODE_SPLIT(1), ""))
        End If
        RS_ISOL = SQL_COMMAND.ExecuteReader
        Index = 0

        ' Starts with indices 0 to 20 and grows while more rows are read.
        ReDim IsoData(20) 'IsoData(0 To 20)

        Try
        With RS_ISOL
            While .Read
                ' The array grows by 20 slots when Index reaches its upper bound (e.g. 20 grows to
                ' 40), and Preserve keeps the rows already read.
                If Index >= UBound(IsoData) Then ReDim Preserve IsoData(Index + 20)
                IsoData(Index).Model = CBO_MODEL.Text
                IsoData(Index).Model = .GetValue(.GetOrdinal("Model"))
                IsoData(Index).ModelResult = .GetValue(.GetOrdinal("MODEL2"))
                IsoData(Index).사용하중 = .GetValue(.GetOrdinal("사용하중"))
                IsoData(Index).변위량 = .GetValue(.GetOrdinal("변위량"))
                IsoData(Index).스프링정수 = .GetValue(.GetOrdinal("스프링정수"))
                IsoData(Index).HeightType = .GetValue(.GetOrdinal("HeightType"))
                IsoData(Index).높이그룹 = .GetValue(.GetOrdinal("높이그룹"))

                ' With a stored FAN_CODE, these matches fix which rows give the motor-side and
                ' fan-side model names. Without one, the selection below overwrites both indices.
                If FAN_CODE_SPLIT(0) = IsoData(Index).ModelResult Then MOTORNO = Index
                If FAN_CODE_SPLIT(1) = IsoData(Index).ModelResult Then FAN_NO = Index
                Index = Index + 1
            End While
        End With
        Finally
            RS_ISOL.Close()
        End Try

        CODEF_CODEM = False
        CODEF_CODEM_GO = False
        TEMP_HeightType = IsoData(0).HeightType
        CODEF_CODEM_GO = True

        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE = "" Then
            ' Picks the first row whose 사용하중 covers the load per mount. For types other than 방진고무,
            ' its 변위량 must also equal the chosen displacement. If no row qualifies, the last row
            ' read is taken, as with a stored FAN_CODE below.
            For TEMP_INDEX = 0 To Index - 1
                If CBO_MODEL.Text = "방진고무" Then


                    If IsoData(TEMP_INDEX).사용하중 >= _
                        (Weight / IIf(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY < 4, 4, _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)) Then
                        Exit For
                    End If
                Else
                    ' With Option Strict Off, the combo text is converted to a number before it is
                    ' compared with 변위량.
                    If IsoData(TEMP_INDEX).변위량 = CBO_DELTA1.Text And _
                        IsoData(TEMP_INDEX).사용하중 >= _
                        (Weight / IIf(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY < 4, 4, _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)) Then
                        Exit For
                    End If

                End If
            Next
            ' After a full pass without Exit For, the counter sits at Index, one past the last
            ' row, so it is pulled back to the last row. With no rows, the loop never runs and
            ' TEMP_INDEX stays 0.
            If TEMP_INDEX = Index And Index > 0 Then TEMP_INDEX = Index - 1
            FAN_NO = TEMP_INDEX
            MOTORNO = TEMP_INDEX


            ' For the first model type, IndexBuffer 1 moves the fan side, and 2 the motor side,
            ' one row below the chosen row, but not below 0. If the two rows then carry different
            ' models, both move to the higher index.
            If CBO_MODEL.SelectedIndex = 0 Then
                If IndexBuffer <> 0 Then
                    If IndexBuffer = 1 Then FAN_NO = TEMP_INDEX - 1
                    If IndexBuffer = 2 Then MOTORNO = TEMP_INDEX - 1
                End If
                If MOTORNO < 0 Then MOTORNO = 0
                If FAN_NO < 0 Then FAN_NO = 0

                If IsoData(MOTORNO).Model <> IsoData(FAN_NO).Model Then
                    If FAN_NO < MOTORNO Then
                        FAN_NO = MOTORNO
                    Else
                        MOTORNO = FAN_NO
                    End If
                End If
            End If

        Else
            ' With a stored FAN_CODE, the calculation uses the last row read, which is -1 when the
            ' query returned nothing.
            TEMP_INDEX = Index - 1
        End If

        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE <> "" Then

            lbl_MDL_M.Text = IsoData(MOTORNO).Model & " - " & FAN_CODE_SPLIT(0) & " (" & FAN_CODE_SPLIT(2) & " EA)"
            lbl_MDL_F.Text = IsoData(FAN_NO).Model & " - " & FAN_CODE_SPLIT(1) & " (" & FAN_CODE_SPLIT(3) & " EA)"
        Else

            ' Without a FAN_CODE, the motor side is fixed at 2 mounts and the fan side gets the
            ' rest, e.g. 6 mounts gives 2 and 4.
            lbl_MDL_M.Text = IsoData(MOTORNO).Model + " - " + IsoData(MOTORNO).ModelResult + " (" + "2" + " EA)"
            lbl_MDL_F.Text = IsoData(FAN_NO).Model & " - " & IsoData(FAN_NO).ModelResult & " (" & _
                            IIf(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY < 4, 4, _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY) - 2 & " EA)"
            'MOTOR DATA
            Result_Init = True

            ' Result_Init is True only while these two text boxes are filled and is cleared right
            ' after.
            tbMotorKg.Text = IsoData(MOTORNO).ModelResult
            tbFanKg.Text = IsoData(FAN_NO).ModelResult

            Result_Init = False
        End If
        ' This is skipped only when a stored FAN_CODE matched no rows, leaving TEMP_INDEX at -1
        ' and the result labels unchanged.
        If TEMP_INDEX >= 0 Then
            lbl_K.Text = IsoData(TEMP_INDEX).스프링정수
            ' Deflection is the load per mount over the spring constant, e.g. 600 / 4 / 10 =
            ' 15.00.
            lbl_d.Text = Format(Weight / _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY / IsoData(TEMP_INDEX).스프링정수, "0.00")
            ' Natural frequency fn = sqrt(K × 9800 / load per mount) / 2π. For example, K = 10 and
            ' 150 per mount gives sqrt(653.33) / 6.283 ≈ 4.07.
            lbl_fn.Text = Format(1 / (2 * 3.14159) * Math.Sqrt(IsoData(TEMP_INDEX).스프링정수 * 9800 / (Weight / _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)), "0.00")

            ' The lower of the fan speed 회전수 and the motor RPM sets the driving frequency fd =
            ' speed / 60.
            If SearchData(SelectedModelIndex).회전수 <= RPM Then

                lbl_fd.Text = Format(SearchData(SelectedModelIndex).회전수 / 60, "0.00")
                ' Efficiency E = 100 × (1 − 1 / ((fd / fn)² − 1)). For example, 1200 rpm gives fd
                ' = 20, ratio 4.914, squared 24.15, so E ≈ 95.68.
                lbl_E.Text = Format(100 * (1 - 1 / ((SearchData(SelectedModelIndex).회전수 / 60 / (1 / (2 * 3.14159) * Math.Sqrt(IsoData(TEMP_INDEX).스프링정수 * 9800 / (Weight / _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)))) ^ 2 - 1)), "0.00")
                ' Transmissibility TR = 1 − E / 100 = 1 / ((fd / fn)² − 1), e.g. 0.043 for the
                ' numbers above. i holds the same value for the next line.
                lbl_TR.Text = Format(1 - 100 * (1 - 1 / ((SearchData(SelectedModelIndex).회전수 / 60 / (1 / (2 * 3.14159) * Math.Sqrt(IsoData(TEMP_INDEX).스프링정수 * 9800 / (Weight / _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)))) ^ 2 - 1)) / 100, "0.000")
                i = 1 - 100 * (1 - 1 / ((SearchData(SelectedModelIndex).회전수 / 60 / (1 / (2 * 3.14159) * Math.Sqrt(IsoData(TEMP_INDEX).스프링정수 * 9800 / (Weight / _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)))) ^ 2 - 1)) / 100
                ' Level reduction is 20 × log10(1 / TR), e.g. 20 × log10(23.15) ≈ 27.29.
                lbl_deltaV.Text = Format(20 * Math.Log(1 / i) / Math.Log(10), "0.00")

            Else
                ' This repeats the calculation above with the motor RPM as the driving speed.
                lbl_fd.Text = Format(RPM / 60, "0.00")
                lbl_E.Text = Format(100 * (1 - 1 / ((RPM / 60 / (1 / (2 * 3.14159) * Math.Sqrt(IsoData(TEMP_INDEX).스프링정수 * 9800 / (Weight / _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)))) ^ 2 - 1)), "0.00")
                lbl_TR.Text = Format(1 - 100 * (1 - 1 / ((RPM / 60 / (1 / (2 * 3.14159) * Math.Sqrt(IsoData(TEMP_INDEX).스프링정수 * 9800 / (Weight / _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)))) ^ 2 - 1)) / 100, "0.000")
                i = 1 - 100 * (1 - 1 / ((RPM / 60 / (1 / (2 * 3.14159) * Math.Sqrt(IsoData(TEMP_INDEX).스프링정수 * 9800 / (Weight / _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)))) ^ 2 - 1)) / 100
                lbl_deltaV.Text = Format(20 * Math.Log(1 / i) / Math.Log(10), "0.00")
            End If
            ' Results are saved here only while FORM_LOADING is set; SAVE_DATA itself returns
            ' early otherwise.
            If FORM_LOADING Then SAVE_DATA()
        End If

    End Sub


    Public Sub Load변위량(ByVal Maker As String, ByVal Type As String)
        Dim Index As Integer = 0
        Dim RS_Model As OleDbDataReader
        Dim SQL_COMMAND As OleDbCommand
        Dim SQL As String

        ' Lists the distinct displacements for the maker and isolator type. The two placeholders
        ' are bound in order below.
        SQL = "SELECT distinct 변위량  from " & TABLE_ISOLATION_T & _
              " where 업체명 = ? and 방진형식 = ?"

        SQL_COMMAND = New OleDbCommand(SQL, SQL_CON())
        SQL_COMMAND.Parameters.AddWithValue("@Maker", If(Maker, ""))
        SQL_COMMAND.Parameters.AddWithValue("@Type", If(Type, ""))
        RS_Model = SQL_COMMAND.ExecuteReader

        CBO_DELTA1.Items.Clear()
        While RS_Model.Read
            CBO_DELTA1.Items.Add(RS_Model.GetValue(0))
        End While

        RS_Model.Close()

        ' Moving from the cleared -1 selection to 0 raises CBO_DELTA1's SelectedIndexChanged,
        ' which in turn reloads the model list.
        If CBO_DELTA1.Items.Count > 0 Then CBO_DELTA1.SelectedIndex = 0

    End Sub

    ' 모델 구하기
    Public Sub LoadResultModel(ByVal ResultModel As String, ByVal Delta As Double, ByVal Maker As String, ByVal Type As String)
        Dim Index As Integer = 0
        Dim RS_Model As OleDbDataReader
        Dim SQL_COMMAND As OleDbCommand
        Dim SQL As String

        SQL = "SELECT distinct MODEL, HEIGHTTYPE  from " & TABLE_ISOLATION_T & _
              " where 업체명 = ? and 방진형식 = ?"
        ' The rubber type is not filtered by displacement, matching RetriveResult, which ignores
        ' 변위량 for it.
        If Type <> "방진고무" Then
            SQL = SQL & " and  변위량 = " & Delta
        End If

        SQL_COMMAND = New OleDbCommand(SQL, SQL_CON())
        SQL_COMMAND.Parameters.AddWithValue("@Maker", If(Maker, ""))
        SQL_COMMAND.Parameters.AddWithValue("@Type", If(Type, ""))
        RS_Model = SQL_COMMAND.ExecuteReader

        CBO_DELTA2.Items.Clear()
        While RS_Model.Read
            CBO_DELTA2.Items.Add(RS_Model.Item("MODEL"))
            ' HEIGHTTYPE is filled in step with the CBO_DELTA2 items, so an item's index also
            ' finds its height type in cbo_delta2_SelectedIndexChanged.
            HEIGHTTYPE(Index) = CInt(RS_Model("HEIGHTTYPE"))
            Index += 1
        End While

        RS_Model.Close()

        If Index > 0 Then
            ' A saved record keeps its restored model choice unless FORM_LOADING is set; otherwise
            ' the first model is selected, which triggers a recalculation.
            If Not (_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SAVE_) Or FORM_LOADING Then CBO_DELTA2.SelectedIndex = 0
        End If
    End Sub


    Private Sub frm_AitiVib_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The Excel export stays visible only for quabera users.
        If Main_Function.USER_REC.USER_GUBUN <> Main_Function._사용자구분.태일 Then
            엑셀출력ToolStripMenuItem.Visible = False
        End If
        ' The window is prepared and AntiVibLoadOK set before the first RetriveResult, which runs
        ' once with whatever selections exist at load.
        Call PrepareWindow()
        AntiVibLoadOK = True
        Call RetriveResult()

    End Sub

    Public Sub SAVE_DATA_LOAD()
        Dim SAVED_REC As TABLE_FAN_PRJ_SUB_ISOL_T_RECORD
        ' The combo boxes are restored in their cascade order (maker, model, displacement, model).
        ' Because SAVE_ is already set, the change handlers keep these values instead of resetting
        ' to the first item, unless FORM_LOADING is set.
        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SAVE_ Then
            SAVED_REC = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD
            With SAVED_REC
                CBO_MAKER.Text = .CBO_MAKER
                CBO_MODEL.Text = .CBO_MODEL
                CBO_DELTA1.Text = .CBO_DELTA1
                CBO_DELTA2.Text = .CBO_DELTA2
                ISOL_QTY.Text = .ISOL_QTY
                WEIGHT_BASE.Text = .WEIGHT_BASE
                WEIGHT_BKT.Text = .WEIGHT_BKT
                WEIGHT_CONCRET.Text = .WEIGHT_CONCRET
                SIZE_1.Text = .SIZE_1
                SIZE_2.Text = .SIZE_2
            End With
        Else
            ' With nothing saved, the first maker is chosen.
            CBO_MAKER.SelectedIndex = 0
        End If
    End Sub


    Public Sub SAVE_DATA()
        If Not (FORM_LOADING) Then Exit Sub
        ' Setting SAVE_ here makes later loads restore these inputs through SAVE_DATA_LOAD.
        _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SAVE_ = True

        With _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD
            .CBO_MAKER = CBO_MAKER.Text
            .CBO_MODEL = CBO_MODEL.Text
            .CBO_DELTA1 = CBO_DELTA1.Text
            .CBO_DELTA2 = CBO_DELTA2.Text
            .ISOL_QTY = ISOL_QTY.Text
            .WEIGHT_BASE = WEIGHT_BASE.Text
            .WEIGHT_BKT = WEIGHT_BKT.Text
            .WEIGHT_CONCRET = WEIGHT_CONCRET.Text
            .SIZE_1 = SIZE_1.Text
            .SIZE_2 = SIZE_2.Text

        End With


    End Sub


    Private Sub cbo_Model_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBO_MODEL.SelectedIndexChanged
        ' The rubber type has no displacement choice, since neither its model query nor its
        ' selection uses 변위량.
        If CBO_MODEL.Text = "방진고무" Then
            CBO_DELTA1.Enabled = False
        Else
            CBO_DELTA1.Enabled = True
        End If
        Call Load변위량(CBO_MAKER.Text, CBO_MODEL.Text)
        _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_MODEL = CBO_MODEL.Text   '200510526

        If CBO_DELTA1.Items.Count > 0 Then
            CBO_DELTA1.SelectedIndex = 0
            _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA1 = CBO_DELTA1.Text
            Call LoadResultModel(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA1, Val(CBO_DELTA1.Text), CBO_MAKER.Text, CBO_MODEL.Text)

        ElseIf CBO_MODEL.Text = "방진고무" Then
            ' For the rubber type, the model list is still loaded, unfiltered by displacement,
            ' even when no displacements exist.
            Call LoadResultModel(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA1, Val(CBO_DELTA1.Text), CBO_MAKER.Text, CBO_MODEL.Text)

        Else
            If CBO_DELTA1.Items.Count > 0 Then CBO_DELTA1.SelectedIndex = 0
            ' With no displacements for another type, the model list is emptied, so no model can
            ' be picked.
            CBO_DELTA2.Items.Clear()
        End If

    End Sub

    Private Sub cbo_Delta1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBO_DELTA1.SelectedIndexChanged
        ' This stores the numeric value of the displacement text, but only when nothing is saved
        ' or FORM_LOADING is set.
        If Not (_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SAVE_) Or FORM_LOADING Then _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA1 = Val(CBO_DELTA1.Text)
        Call LoadResultModel(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA1, Val(CBO_DELTA1.Text), CBO_MAKER.Text, CBO_MODEL.Text)

        If CBO_DELTA2.Items.Count > 0 Then
            If Not (_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SAVE_) Or FORM_LOADING Then
                CBO_DELTA2.SelectedIndex = 0
                _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA2 = CBO_DELTA2.Text
            End If
        End If
    End Sub

    Private Sub cbo_delta2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBO_DELTA2.SelectedIndexChanged
        ' Items.Clear in LoadResultModel can raise this event with no selection, which must not
        ' index HEIGHTTYPE or recalculate.
        If CBO_DELTA2.SelectedIndex < 0 Then Exit Sub
        _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA2 = CBO_DELTA2.Text
        HEIGHTTYPE_GRP = HEIGHTTYPE(CBO_DELTA2.SelectedIndex)

        ' Clearing FAN_CODE sends RetriveResult down the first-fit path, so a newly picked model
        ' replaces any stored motor and fan codes.
        _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE = ""

        Call RetriveResult()

    End Sub

End Class
