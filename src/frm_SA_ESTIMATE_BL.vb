' Turns an estimate worksheet into a list of fan search records kept in the form-level array
' _ESTIMATE_AUTO_SEARCH_REC. 자동생성_견적서 first walks header row 1 to sort columns into known fields,
' extra-information columns and result columns. It then reads data rows from row 2 down, parsing
' the motor spec text, the airflow and pressure lists, and matching product name, model and
' remarks against _FAN_INFO_REC, with motor defaults taken from the form's controls. Each parsed
' row goes to ADD__ESTIMATE_AUTO_SEARCH_REC, which appends it to the shared array. The header scan
' must run first, because the number of extra headers it finds decides which columns hold the
' remarks and extra data.
Imports _Dorrerix_Fan_Design.Class_Excell
Imports System.Drawing.Printing
Imports _Dorrerix_Fan_Design.Printer_Paper_Size
Imports _Dorrerix_Fan_Design.Public_Control_Setting_Font

Partial Public Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form

#Region " AUTO DIMENSION INSERT "
    ''' <summary>
    ''' Builds one record per data row. The same temporary record is reused for every row, so each
    ''' field a row might not set is reset or refilled before it is parsed.
    ''' </summary>
    Public Sub 자동생성_견적서()
        Dim _ESTIMATE_AUTO_SEARCH_REC_TMP As _ESTIMATE_AUTO_SEARCH_RECORD
        ' The estimate number and revision are set once here. No later step resets them, so every
        ' row's record carries them.
        _ESTIMATE_AUTO_SEARCH_REC_TMP.EST_NO = EST_NO.Text
        _ESTIMATE_AUTO_SEARCH_REC_TMP.EST_REV_NO = EST_REV_NO.Text

        ' Clearing the shared array makes the first append start a new array, so each run replaces
        ' earlier results instead of adding to them.
        _ESTIMATE_AUTO_SEARCH_REC = Nothing

        ' Keywords are tried in this order and the first one contained in a header wins, so a
        ' header holding two keywords is filed under the earlier one. "규격" does nothing when
        ' matched, but matching it keeps that header out of the extra-information list.
        Dim CHECK_TEXT_GROUP() As String = New String(11) {"순번", "품명", "규격", "풍량", "정압", "수량", "단가", "금액", "용도", "설치위치", "액세서리", "비고"}

        ' Default units. They are kept unless the airflow or pressure header contains a UNIT_DISP
        ' column 0 text, in which case that row's column 1 replaces them.
        _ESTIMATE_AUTO_SEARCH_REC_TMP.UNIT_CMM = "㎥/h"
        _ESTIMATE_AUTO_SEARCH_REC_TMP.UNIT_MMAQ = "mmAq"

        ' Zero means no column of that kind has been seen yet. Each is later set to the first
        ' column of its kind.
        _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_COULUMN = 0
        _ESTIMATE_AUTO_SEARCH_REC_TMP.검색결과_COULUMN = 0
        ' LINE_OK turns True at the 비고 header. From then on headers are only collected as result
        ' columns, and the first blank header ends the scan.
        Dim TMP_STR As String, LINE_OK As Boolean = False

        ' Scans row 1 across columns 1 to 101. Blank headers before 비고 are skipped, but blank
        ' headers after it stop the scan, so columns beyond a gap are ignored.
        For LINE_INDEX As Integer = 0 To 100

            TMP_STR = CELL_VALUE(1, LINE_INDEX + 1)


            ' Spaces are removed so that spaced-out headers still contain the keywords.
            TMP_STR = TMP_STR.Replace(" ", "")
            If TMP_STR = "" Then
                If LINE_OK = False Then
                    Continue For
                Else
                    Exit For
                End If
            Else
                '순번 이후 항목의 헤드에서 추가라인 시작 추가정보는 시작위치 고정
                If LINE_OK Then
                    If _ESTIMATE_AUTO_SEARCH_REC_TMP.검색결과_COULUMN = 0 Then
                        _ESTIMATE_AUTO_SEARCH_REC_TMP.검색결과_COULUMN = LINE_INDEX + 1
                    End If
                    '비고가 포함된 열이후는 모두 추가정보 입력
                    ADD_추가정보(_ESTIMATE_AUTO_SEARCH_REC_TMP.검색결과, TMP_STR)
                End If
            End If

            For ROW_INDEX As Integer = 0 To CHECK_TEXT_GROUP.GetUpperBound(0)
                ' After 비고 no header is classified any more; those columns were already collected
                ' into 검색결과 above.
                If LINE_OK Then Exit For

                ' This is a containment test, so a header with a unit or note attached to a
                ' keyword still matches it.
                If TMP_STR.Contains(CHECK_TEXT_GROUP(ROW_INDEX)) Then
                    Select Case CHECK_TEXT_GROUP(ROW_INDEX)
                        Case "순번"
                            ' The header text itself is stored here, not a data value. The row
                            ' loop below overwrites these fields for every data row.
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.장비번호 = TMP_STR
                        Case "품명"
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.품명 = TMP_STR
                        Case "규격"

                        Case "풍량"
                            ' The first UNIT_DISP row whose column 0 text appears in the header
                            ' wins. The test is case sensitive here but case insensitive for
                            ' pressure.
                            For UNIT_INDEX As Integer = 0 To UNIT_DISP.GetUpperBound(0)
                                If TMP_STR.Contains(UNIT_DISP(UNIT_INDEX, 0)) Then
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.UNIT_CMM = UNIT_DISP(UNIT_INDEX, 1)
                                    Exit For
                                End If
                            Next UNIT_INDEX
                        Case "정압"
                            For UNIT_INDEX As Integer = 0 To UNIT_DISP.GetUpperBound(0)
                                If UCase(TMP_STR).Contains(UCase(UNIT_DISP(UNIT_INDEX, 0))) Then
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.UNIT_MMAQ = UNIT_DISP(UNIT_INDEX, 1)
                                    Exit For
                                End If
                            Next UNIT_INDEX
                        Case "수량"
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.수량 = Val(TMP_STR)
                        Case "단가"
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.단가 = Val(TMP_STR)
                        Case "금액"
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.금액 = Val(TMP_STR)
                        Case "용도"
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.용도 = TMP_STR
                        Case "설치위치"
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.설치위치 = TMP_STR
                        Case "액세서리"
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.액세서리 = TMP_STR
                        Case "비고"
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.비고 = TMP_STR
                            ' 비고 closes the known columns. The result column goes right after it:
                            ' 비고 in column 15 (LINE_INDEX 14) gives 검색결과_COULUMN 16.
                            ' EXCELL_CELL_EDIT is passed that column, 1 and the label 검색결과.
                            LINE_OK = True
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.검색결과_COULUMN = LINE_INDEX + 2
                            EXCELL_CELL_EDIT(_ESTIMATE_AUTO_SEARCH_REC_TMP.검색결과_COULUMN, 1, "검색결과", ExcelApp, mysheet)
                    End Select

                    Exit For
                Else
                    ' Reached only when the last keyword also failed, so the header matched none.
                    ' Such headers before 비고 become extra-information columns in sheet order, and
                    ' the first one's column is remembered.
                    If ROW_INDEX = CHECK_TEXT_GROUP.GetUpperBound(0) Then '순번 이후에는 다
                        If _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_COULUMN = 0 Then
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_COULUMN = LINE_INDEX + 1
                        End If
                        ADD_추가정보(_ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보, TMP_STR)
                    End If
                End If
            Next ROW_INDEX

        Next LINE_INDEX

        ' Data rows start at row 2 and end at the first row whose column 1 is empty.
        Dim INDEX_TMP As Integer = 0
        Dim ARR_TMP() As String
        Do
            _ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO = 2 + INDEX_TMP
            _ESTIMATE_AUTO_SEARCH_REC_TMP.장비번호 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 1)

            If _ESTIMATE_AUTO_SEARCH_REC_TMP.장비번호 = "" Then Exit Do
            _ESTIMATE_AUTO_SEARCH_REC_TMP.품명 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 2)
            ' Data columns are fixed: 2 name, 3 model, 4 motor spec, 5 airflow, 6 pressure, 7
            ' quantity, then 8 to 12 for prices, use, location and accessory.
            _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모델 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 3)
            _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 4)

            ' Every motor field is reset or refilled from the form here. Otherwise a row without a
            ' motor spec would inherit the previous row's parsed values.
            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_KW = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_BUY_TYPE = EST_MOTOR_PURCHAGE.Text
            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_HZ = Val(EST_MOTOR_HZ.Text)
            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_POLE = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PHASE = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_VOLT = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_MAKER = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PROTECTION = ""

            ' Spaces are removed so that "3.7 KW" and "3.7KW" parse alike.
            _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터 = _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터.Replace(" ", "")

            If _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터 <> "" Then

                ' The power is the run of digits and dots just before the first K, read backwards
                ' from it. "3.7KW4P380V" splits into "3.7" and "W4P380V", giving 3.7.
                If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Contains("KW") Then
                    ARR_TMP = UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Split("K")
                    TMP_STR = ""
                    For INDEX = Len(ARR_TMP(0)) To 1 Step -1
                        If IsNumeric(ARR_TMP(0).Substring(INDEX - 1, 1)) Or ARR_TMP(0).Substring(INDEX - 1, 1) = "." Then
                            TMP_STR = ARR_TMP(0).Substring(INDEX - 1, 1) & TMP_STR
                        Else
                            Exit For
                        End If
                    Next INDEX
                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_KW = Val(TMP_STR)
                End If

                ' Only the one digit directly before the first POLE is read: "4POLE" gives pole 4.
                If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Contains("POLE") Then
                    ARR_TMP = UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Split(New String() {"POLE"}, StringSplitOptions.None)
                    TMP_STR = ""
                    For INDEX = Len(ARR_TMP(0)) To 1 Step -1
                        If IsNumeric(ARR_TMP(0).Substring(INDEX - 1, 1)) Then
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_POLE = Val(ARR_TMP(0).Substring(INDEX - 1, 1))
                            Exit For
                        Else
                            Exit For
                        End If
                    Next INDEX
                End If

                ' Only the digit directly before the first PHASE is read: "3PHASE" gives 3. Phase 1
                ' takes the single-phase maker, voltage and protection controls; any other digit
                ' takes the three-phase ones.
                If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Contains("PHASE") Then
                    ARR_TMP = UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Split(New String() {"PHASE"}, StringSplitOptions.None)
                    TMP_STR = ""
                    For INDEX = Len(ARR_TMP(0)) To 1 Step -1
                        If IsNumeric(ARR_TMP(0).Substring(INDEX - 1, 1)) Then
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PHASE = Val(ARR_TMP(0).Substring(INDEX - 1, 1))
                            If _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PHASE = 1 Then
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_MAKER = EST_MOTOR_MAKER_1.Text
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_VOLT = EST_VOLT_1.Text
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PROTECTION = EST_MOTOR_PROTECTION_1.Text
                            Else
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_MAKER = EST_MOTOR_MAKER_3.Text
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_VOLT = EST_VOLT_3.Text
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PROTECTION = EST_MOTOR_PROTECTION_3.Text
                            End If
                            Exit For
                        Else
                            Exit For
                        End If
                    Next INDEX
                End If


                ' A bare P also catches POLE specs, since they contain P too. The digit before the
                ' first P counts as the phase when it is 1 or 3 and as the pole otherwise.
                ' "3.7KW4P" gives pole 4, while "1P" gives phase 1 with the single-phase defaults.
                If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Contains("P") And Not UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Contains("PHASE") Then
                    ARR_TMP = UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Split("P")
                    TMP_STR = ""
                    For INDEX = Len(ARR_TMP(0)) To 1 Step -1
                        If IsNumeric(ARR_TMP(0).Substring(INDEX - 1, 1)) Then
                            If Val(ARR_TMP(0).Substring(INDEX - 1, 1)) = "1" Or Val(ARR_TMP(0).Substring(INDEX - 1, 1)) = "3" Then
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PHASE = Val(ARR_TMP(0).Substring(INDEX - 1, 1))
                                If _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PHASE = 1 Then
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_MAKER = EST_MOTOR_MAKER_1.Text
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_VOLT = EST_VOLT_1.Text
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PROTECTION = EST_MOTOR_PROTECTION_1.Text
                                Else
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_MAKER = EST_MOTOR_MAKER_3.Text
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_VOLT = EST_VOLT_3.Text
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_PROTECTION = EST_MOTOR_PROTECTION_3.Text
                                End If
                            Else
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_POLE = Val(ARR_TMP(0).Substring(INDEX - 1, 1))
                            End If

                            Exit For
                        Else
                            Exit For
                        End If
                    Next INDEX
                End If

                ' Each digit stepped over widens the substring to the end of the piece, so the
                ' loop ends with the whole digit run. "3.7KW4P380V" gives 380. A V replaces the
                ' phase-based voltage and leaves 0 when no digit stands right before it.
                If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Contains("V") Then
                    ARR_TMP = UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Split("V")
                    TMP_STR = ""
                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_VOLT = 0
                    For INDEX = Len(ARR_TMP(0)) To 1 Step -1
                        If IsNumeric(ARR_TMP(0).Substring(INDEX - 1, 1)) Then
                            _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_VOLT = Val(ARR_TMP(0).Substring(INDEX - 1, Len(ARR_TMP(0)) - INDEX + 1))
                        Else
                            Exit For
                        End If
                    Next INDEX
                End If

                ' A frequency in the spec overrides the form default set above. Only the digits
                ' directly before the first HZ are used.
                If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Contains("HZ") Then
                    ARR_TMP = UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모터).Split(New String() {"HZ"}, StringSplitOptions.None)
                    TMP_STR = ""
                    ' The trailing digit run before HZ is kept, so "380V60HZ" gives 60.
                    For INDEX = Len(ARR_TMP(0)) To 1 Step -1
                        If IsNumeric(ARR_TMP(0).Substring(INDEX - 1, 1)) Then
                            TMP_STR = ARR_TMP(0).Substring(INDEX - 1, Len(ARR_TMP(0)) - INDEX + 1)
                        Else
                            Exit For
                        End If
                    Next INDEX
                    _ESTIMATE_AUTO_SEARCH_REC_TMP.MOTOR_HZ = Val(TMP_STR)
                End If
            End If

            _ESTIMATE_AUTO_SEARCH_REC_TMP.풍량 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 5)
            ' Several airflows may share one cell, separated by slashes. "300/450" gives INPUT_CMH
            ' {300, 450}, and a plain value gives a one-element array.
            If _ESTIMATE_AUTO_SEARCH_REC_TMP.풍량.Contains("/") Then
                ARR_TMP = _ESTIMATE_AUTO_SEARCH_REC_TMP.풍량.Split("/")
                ReDim _ESTIMATE_AUTO_SEARCH_REC_TMP.INPUT_CMH(ARR_TMP.GetUpperBound(0))
                For INDEX_1 As Integer = 0 To ARR_TMP.GetUpperBound(0)
                    _ESTIMATE_AUTO_SEARCH_REC_TMP.INPUT_CMH(INDEX_1) = Val(ARR_TMP(INDEX_1))
                Next INDEX_1
            Else
                ReDim _ESTIMATE_AUTO_SEARCH_REC_TMP.INPUT_CMH(0)
                _ESTIMATE_AUTO_SEARCH_REC_TMP.INPUT_CMH(0) = Val(_ESTIMATE_AUTO_SEARCH_REC_TMP.풍량)
            End If

            _ESTIMATE_AUTO_SEARCH_REC_TMP.정압 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 6)
            ' Static pressure follows the same slash rule into INPUT_MMAQ.
            If _ESTIMATE_AUTO_SEARCH_REC_TMP.정압.Contains("/") Then
                ARR_TMP = _ESTIMATE_AUTO_SEARCH_REC_TMP.정압.Split("/")
                ReDim _ESTIMATE_AUTO_SEARCH_REC_TMP.INPUT_MMAQ(ARR_TMP.GetUpperBound(0))
                For INDEX_1 As Integer = 0 To ARR_TMP.GetUpperBound(0)
                    _ESTIMATE_AUTO_SEARCH_REC_TMP.INPUT_MMAQ(INDEX_1) = Val(ARR_TMP(INDEX_1))
                Next INDEX_1
            Else
                ReDim _ESTIMATE_AUTO_SEARCH_REC_TMP.INPUT_MMAQ(0)
                _ESTIMATE_AUTO_SEARCH_REC_TMP.INPUT_MMAQ(0) = Val(_ESTIMATE_AUTO_SEARCH_REC_TMP.정압)
            End If

            ' Only the quantity goes through Val here. Unit price and amount are assigned straight
            ' from the cell text.
            _ESTIMATE_AUTO_SEARCH_REC_TMP.수량 = Val(CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 7))
            _ESTIMATE_AUTO_SEARCH_REC_TMP.단가 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 8)
            _ESTIMATE_AUTO_SEARCH_REC_TMP.금액 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 9)

            _ESTIMATE_AUTO_SEARCH_REC_TMP.용도 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 10)
            _ESTIMATE_AUTO_SEARCH_REC_TMP.설치위치 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 11)
            _ESTIMATE_AUTO_SEARCH_REC_TMP.액세서리 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 12)

            ' Fan fields start from the first _FAN_INFO_REC entry and are otherwise cleared, so
            ' the matches below start fresh for each row.
            _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_TYPE = _FAN_INFO_REC(0).FanName
            _ESTIMATE_AUTO_SEARCH_REC_TMP.FANINITIAL = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_SIZE = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_TYPE_DETAIL = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_MOTOR = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_DIRECTION = ""
            _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_MOTOR_DIR = ""

            ' With no extra headers, 비고 is read from column 13. Otherwise the extra columns fill
            ' column 13 onward in header order, and 비고 follows them.
            If _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보 Is Nothing Then
                _ESTIMATE_AUTO_SEARCH_REC_TMP.비고 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 13)
                _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA = Nothing
            Else
                Dim INDEX_1 As Integer
                ReDim _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(_ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보.GetUpperBound(0))
                For INDEX_1 = 0 To _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보.GetUpperBound(0)
                    _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(INDEX_1) = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 13 + INDEX_1)
                Next INDEX_1
                ' After the loop INDEX_1 is one past the upper bound, so two extra headers give
                ' data from columns 13 and 14 and 비고 from 15.
                _ESTIMATE_AUTO_SEARCH_REC_TMP.비고 = CELL_VALUE(_ESTIMATE_AUTO_SEARCH_REC_TMP.LINE_NO, 13 + INDEX_1)
            End If


            ' Each entry whose FanName appears in the product name (ignoring case) sets type and
            ' initial, and later matches overwrite earlier ones. Once a match exists, the first
            ' non-matching entry ends the search, so only a consecutive run of matches is
            ' considered.
            If _ESTIMATE_AUTO_SEARCH_REC_TMP.품명 <> "" Then
                For PIND As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)
                    If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.품명).Contains(UCase(_FAN_INFO_REC(PIND).FanName)) Then
                        _ESTIMATE_AUTO_SEARCH_REC_TMP.FANINITIAL = _FAN_INFO_REC(PIND).FanInitial
                        _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_TYPE = _FAN_INFO_REC(PIND).FanName
                    ElseIf _ESTIMATE_AUTO_SEARCH_REC_TMP.FANINITIAL <> "" Then
                        Exit For
                    End If
                Next PIND

            End If

            If _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모델 <> "" Then

                TMP_STR = ""
                ' Fan size is the first run of digits and dots in the model text. "ABC-450A" skips
                ' the letters and dash, collects "450", stops at the A, and gives 450.
                For INDEX = 0 To _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모델.Length - 1
                    'fan size에 문자가 있을경우
                    If IsNumeric(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모델.Substring(INDEX, 1)) Or _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모델.Substring(INDEX, 1) = "." Then
                        TMP_STR = TMP_STR & _ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모델.Substring(INDEX, 1)
                    ElseIf TMP_STR <> "" Then
                        Exit For
                    End If
                Next INDEX
                If TMP_STR <> "" Then _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_SIZE = Val(TMP_STR)

                LINE_OK = False
                ' A model text containing an entry's FanInitial overrides the type taken from the
                ' product name. Every entry is checked with no early exit, so the last matching
                ' one wins. Within a match, the remarks are searched for the detail name and the
                ' assembly name, and each hit also sets both directions from that entry.
                For PIND As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)
                    '먼저 패키지업으로 설치된것에 맞는 품명거 먼저 검색
                    If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.규격_모델.Replace(" ", "")).Contains(UCase(_FAN_INFO_REC(PIND).FanInitial)) Then
                        _ESTIMATE_AUTO_SEARCH_REC_TMP.FANINITIAL = _FAN_INFO_REC(PIND).FanInitial
                        _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_TYPE = _FAN_INFO_REC(PIND).FanName
                        If _ESTIMATE_AUTO_SEARCH_REC_TMP.비고 <> "" Then
                            If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.비고.Replace(" ", "")).Contains(UCase(_FAN_INFO_REC(PIND).FanDName)) Then
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_TYPE_DETAIL = _FAN_INFO_REC(PIND).FanDName
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_DIRECTION = _FAN_INFO_REC(PIND).TOCHUL
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_MOTOR_DIR = _FAN_INFO_REC(PIND).MOTOR
                                LINE_OK = True
                            End If

                            If UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.비고.Replace(" ", "")).Contains(UCase(_FAN_INFO_REC(PIND).FanAsmName)) Then
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_MOTOR = _FAN_INFO_REC(PIND).FanAsmName
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_DIRECTION = _FAN_INFO_REC(PIND).TOCHUL
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_MOTOR_DIR = _FAN_INFO_REC(PIND).MOTOR
                                LINE_OK = True
                            End If
                        End If


                    End If
                Next PIND

                ' This block sits inside the model-text check, so it runs only when the model is
                ' not empty. It replaces directions taken from _FAN_INFO_REC with values from
                ' extra columns whose header contains 방향.
                If _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보 Is Nothing = False Then
                    For INDEX_1 = 0 To _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보.GetUpperBound(0)
                        If _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(INDEX_1) = "" Then Continue For
                        If _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보(INDEX_1).Contains("방향") Then
                            If _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(INDEX_1).Contains(",") Then
                                ' A letter W, X, Y or Z is read as the motor direction whichever
                                ' side of the comma it is on. "X,A" and "A,X" both give motor
                                ' direction X and fan direction A. Without a comma, the whole
                                ' value goes to the motor direction if it contains 모터, or to the
                                ' fan direction if it contains 송풍.
                                ARR_TMP = UCase(_ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(INDEX_1)).Split(",")
                                If ARR_TMP(0) = "W" Or ARR_TMP(0) = "X" Or ARR_TMP(0) = "Y" Or ARR_TMP(0) = "Z" Then
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_MOTOR_DIR = ARR_TMP(0)
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_DIRECTION = ARR_TMP(1)
                                Else
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_DIRECTION = ARR_TMP(0)
                                    _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_MOTOR_DIR = ARR_TMP(1)
                                End If
                            ElseIf _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(INDEX_1).Contains("모터") Then
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_MOTOR_DIR = _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(INDEX_1)
                            ElseIf _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(INDEX_1).Contains("송풍") Then
                                _ESTIMATE_AUTO_SEARCH_REC_TMP.FAN_DIRECTION = _ESTIMATE_AUTO_SEARCH_REC_TMP.추가정보_DATA(INDEX_1)
                            End If
                        End If
                    Next INDEX_1
                End If

            End If

            ' The finished row is appended, and the loop moves to the next sheet row.
            ADD__ESTIMATE_AUTO_SEARCH_REC(_ESTIMATE_AUTO_SEARCH_REC_TMP)
            INDEX_TMP += 1

        Loop

    End Sub

    ''' <summary>
    ''' Grows the shared array by one and stores the record in the new last slot. Existing entries
    ''' pass through a temporary array because ReDim without Preserve discards old elements. Each
    ''' append copies every existing entry twice, so the cost grows with the row count.
    ''' </summary>
    Private Sub ADD__ESTIMATE_AUTO_SEARCH_REC(_ESTIMATE_AUTO_SEARCH_REC_TMP As _ESTIMATE_AUTO_SEARCH_RECORD)
        If _ESTIMATE_AUTO_SEARCH_REC Is Nothing Then
            ReDim _ESTIMATE_AUTO_SEARCH_REC(0)
        Else
            Dim _ESTIMATE_AUTO_SEARCH_RECORD_TMP(_ESTIMATE_AUTO_SEARCH_REC.GetUpperBound(0) + 1) As _ESTIMATE_AUTO_SEARCH_RECORD
            For PS_INDEX As Integer = 0 To _ESTIMATE_AUTO_SEARCH_REC.GetUpperBound(0)
                _ESTIMATE_AUTO_SEARCH_RECORD_TMP(PS_INDEX) = _ESTIMATE_AUTO_SEARCH_REC(PS_INDEX)
            Next PS_INDEX

            ReDim _ESTIMATE_AUTO_SEARCH_REC(_ESTIMATE_AUTO_SEARCH_REC.GetUpperBound(0) + 1)
            For PS_INDEX As Integer = 0 To _ESTIMATE_AUTO_SEARCH_REC.GetUpperBound(0)
                _ESTIMATE_AUTO_SEARCH_REC(PS_INDEX) = _ESTIMATE_AUTO_SEARCH_RECORD_TMP(PS_INDEX)
            Next
        End If

        Dim ADD_INDEX As Integer
        ' After growth the upper bound is the new empty slot, which is index 0 on the first call.
        ADD_INDEX = _ESTIMATE_AUTO_SEARCH_REC.GetUpperBound(0)
        _ESTIMATE_AUTO_SEARCH_REC(ADD_INDEX) = _ESTIMATE_AUTO_SEARCH_REC_TMP

    End Sub
#End Region

End Class
