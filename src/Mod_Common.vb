' Shared helpers for the fan data sheet: converting pressure and air-flow values between units,
' looking up unit display text, drawing the printed page header, filling Excel header cells and
' building checkbox text for option fields. Most routines read the current project from
' _MAIN_FORM_TABLE_T_REC and the chosen fan from SearchData at
' Mod_Curve_CALCULATION.SelectedModelIndex, so a model must be selected before any output runs.
' Pressures held in mmAq pass through UNIT_CHANGE into the project's pressure unit before they are
' shown. Unit codes get their printed text from GET_UNIT_DISP, which fills UNIT_DISP from the
' combo-list definitions on its first call.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing

Module Mod_Common

    ''' <summary>
    ''' Company mark drawn at half its pixel size in the top-left of each printed header by
    ''' HEAD_TITLE_PRINT; it has to be loaded before that function runs, since DrawImage is given it
    ''' directly.
    ''' </summary>
    Public DORRERIX_MARK_IMAGE As Image                   '---- DORRERIX 모터 CI


    ''' <summary>
    ''' Two-column lookup built by MAKE_UNIT_DISP_INIT: column 0 holds a unit code as stored in the
    ''' record and column 1 the text to print for it, air-flow rows first and pressure rows after
    ''' them. Nothing means not built yet, and GET_UNIT_DISP uses that as its trigger to build it.
    ''' </summary>
    Public UNIT_DISP(,) As String                        '--- 단위를 dispaly 할때 사용


    ''' <summary>
    ''' Plain pair of strings, a name and a value; the constructor sets both, and each property
    ''' reads or replaces one of them without checks.
    ''' </summary>
    Public Class MethodItem

        Private CNAME As String
        Private CVALUE As String


        Public Sub New(ByVal Name As String, ByVal value As String)

            Me.CNAME = Name
            Me.CVALUE = value

        End Sub

        Public Property Name() As String
            Get
                Return Me.CNAME
            End Get
            Set(ByVal Value As String)
                Me.CNAME = Value
            End Set
        End Property

        Public Property Value() As String
            Get
                Return Me.CVALUE
            End Get

            Set(ByVal Value As String)
                Me.CVALUE = Value

            End Set
        End Property

    End Class


    ''' <summary>
    ''' Fills the project header of an Excel sheet: each field of _MAIN_FORM_TABLE_T_REC goes to a
    ''' fixed cell through EXCELL_CELL_EDIT, so the addresses must match the sheet's layout.
    ''' ExcelApp and mysheet are untyped and handed on unchanged.
    ''' </summary>
    Public Sub PRINT_EXCELL_HEAD(ByVal ExcelApp, ByVal mysheet)
        ' Row 2, columns L to P, holds the five sign-off names in the same order HEAD_TITLE_PRINT
        ' prints them: creation, check, approval, customer, user.
        EXCELL_CELL_EDIT("L", 2, _MAIN_FORM_TABLE_T_REC.PRJ_PER_CREATION, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("M", 2, _MAIN_FORM_TABLE_T_REC.PRJ_PER_CHECKED, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("N", 2, _MAIN_FORM_TABLE_T_REC.PRJ_PER_APPROVAL, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 2, _MAIN_FORM_TABLE_T_REC.PRJ_PER_CUSTOMER, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("P", 2, _MAIN_FORM_TABLE_T_REC.PRJ_PER_USER, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 3, _MAIN_FORM_TABLE_T_REC.PRJ_OWNER, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 4, _MAIN_FORM_TABLE_T_REC.PRJ_CUSTOMER, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 5, _MAIN_FORM_TABLE_T_REC.PRJ_PROJECT_NAME, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 6, _MAIN_FORM_TABLE_T_REC.PRJ_EQUIP_NAME, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("K", 3, _MAIN_FORM_TABLE_T_REC.PRJ_SITE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("K", 4, _MAIN_FORM_TABLE_T_REC.PRJ_SERVICE_AREA, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("K", 5, _MAIN_FORM_TABLE_T_REC.PRJ_EQUIP_NO, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 5, _MAIN_FORM_TABLE_T_REC.PRJ_DATE, ExcelApp, mysheet)

        ' Operating and standby quantities are written as two cells; the sheet gets no total,
        ' unlike the printed header, which adds them.
        EXCELL_CELL_EDIT("K", 6, _MAIN_FORM_TABLE_T_REC.PRJ_QTY_OPERRATE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("M", 6, _MAIN_FORM_TABLE_T_REC.PRJ_QTY_STANBY, ExcelApp, mysheet)

    End Sub

    ''' <summary>
    ''' Writes design and selected-model rows 7 to 12 of the Excel sheet. Fan figures come from
    ''' SearchData at Mod_Curve_CALCULATION.SelectedModelIndex, so a model must be selected first;
    ''' the rest come from _MAIN_FORM_TABLE_T_REC.
    ''' </summary>
    Public Sub PRINT_EXCELL_HEAD_DESIGN(ByVal ExcelApp, ByVal mysheet)

        EXCELL_CELL_EDIT("C", 7, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_INPUT, ExcelApp, mysheet)
        ' Unit cells get the display text from GET_UNIT_DISP rather than the stored code; a code
        ' missing from the table writes an empty cell.
        EXCELL_CELL_EDIT("E", 7, GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_UNIT), ExcelApp, mysheet)

        ' Static pressure is held in mmAq and converted here to the project's pressure unit;
        ' UNIT_CHANGE already rounds (one decimal for mmAq, three for the others), and MY_ROUND
        ' then limits it to two decimals.
        EXCELL_CELL_EDIT("H", 7, MY_ROUND(UNIT_CHANGE("MMAQ", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).정압), 2), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("J", 7, GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), ExcelApp, mysheet)

        ' Total pressure takes the same mmAq-to-project-unit path as static pressure above.
        EXCELL_CELL_EDIT("N", 7, MY_ROUND(UNIT_CHANGE("MMAQ", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).전압), 2), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("P", 7, GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 8, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).MODEL_NAME, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 8, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).회전수, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("N", 8, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).전압효율, ExcelApp, mysheet)


        EXCELL_CELL_EDIT("C", 9, MY_ROUND(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).축동력, 2), ExcelApp, mysheet)
        ' Motor margin comes from POWER_FACTOR in the record and is written as stored; the printed
        ' header rounds it to a whole number.
        EXCELL_CELL_EDIT("H", 9, _MAIN_FORM_TABLE_T_REC.POWER_FACTOR, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("N", 9, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).모터KW, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 10, MY_ROUND(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).MAX_BKW, 2), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 10, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).MAX_RPM, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("N", 10, _MAIN_FORM_TABLE_T_REC.CONST_IMPPELLER_DIA, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 11, _MAIN_FORM_TABLE_T_REC.CONST_SIZE_OUTLET, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 11, _MAIN_FORM_TABLE_T_REC.CONST_SIZE_INLET, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("N", 11, _MAIN_FORM_TABLE_T_REC.CONST_IMPPELLER_TIP_SPEED, ExcelApp, mysheet)

        ' Outlet velocity is read from the model data, while the inlet velocity below is computed
        ' here from the flow and the inlet size.
        EXCELL_CELL_EDIT("C", 12, MY_ROUND(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).출구유속, 2), ExcelApp, mysheet)
        ' Inlet velocity in m/s: the inlet size is taken as a diameter in mm and turned into
        ' metres, the circular area is π·d²/4, and the flow per minute is divided by that area
        ' times 60. For 300 CMM and a 500 mm inlet: area 0.19635 m², times 60 is 11.781, and 300 /
        ' 11.781 gives 25.46.
        Dim VEL As Double = MY_ROUND(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM / (Math.PI * ((CDbl(_MAIN_FORM_TABLE_T_REC.CONST_SIZE_INLET) / 1000) ^ 2) / 4 * 60), 2)
        EXCELL_CELL_EDIT("H", 12, VEL, ExcelApp, mysheet)

    End Sub
    '--------------------------------------------------------------------------------------------
    Public Sub MAKE_UNIT_DISP_INIT()

        ' Builds UNIT_DISP from the FAN_PRJ_DESIGN_T entries of _AHU_DEF_COMBO_LIST_REC. Each unit
        ' list comes from two combo entries, matched by position: one with the unit codes, which
        ' go to column 0, and one whose name ends in _UNIT_UNIT with the display texts, which go
        ' to column 1.
        Dim I_ As Integer
        Dim II_ As Integer

        Dim CMM_LIST(,) As String                        'CMM수 단위
        Dim PRESS_LIST(,) As String                        '압력 단위


        '-- 전체 검석
        For I_ = 0 To _AHU_DEF_COMBO_LIST_REC.GetUpperBound(0)
            ' Only combo definitions of the design table matter here; every other table's entries
            ' are skipped.
            If _AHU_DEF_COMBO_LIST_REC(I_).TABLE_NAME <> "FAN_PRJ_DESIGN_T" Then Continue For
            ' The _UNIT_UNIT name is tested before the plain _UNIT name because the shorter name
            ' is contained in the longer one; in the other order the display texts would land in
            ' column 0 and overwrite the codes.
            If _AHU_DEF_COMBO_LIST_REC(I_).C_NAME.Contains("DESIGN_OPER_AIR_CMM_UNIT_UNIT") Then
                ' Whichever entry of the pair comes first sizes the list: the row count equals the
                ' index of its first empty value, so values 0 to 2 filled and value 3 empty give
                ' rows 0 to 2. The second entry of the pair then reuses that size.
                If CMM_LIST Is Nothing Then
                    For II_ = 0 To _AHU_DEF_COMBO_LIST_REC(I_).VALUE.GetUpperBound(0)
                        If _AHU_DEF_COMBO_LIST_REC(I_).VALUE(II_) = "" Then
                            ReDim CMM_LIST(II_ - 1, 1)
                            Exit For
                        End If
                    Next
                End If

                ' Copies as many values as the list has rows, so both entries of a pair fill the
                ' same number of rows.
                For II_ = 0 To CMM_LIST.GetUpperBound(0)
                    CMM_LIST(II_, 1) = _AHU_DEF_COMBO_LIST_REC(I_).VALUE(II_)
                Next
            ElseIf _AHU_DEF_COMBO_LIST_REC(I_).C_NAME.Contains("DESIGN_OPER_AIR_CMM_UNIT") Then
                If CMM_LIST Is Nothing Then
                    For II_ = 0 To _AHU_DEF_COMBO_LIST_REC(I_).VALUE.GetUpperBound(0)
                        If _AHU_DEF_COMBO_LIST_REC(I_).VALUE(II_) = "" Then
                            ReDim CMM_LIST(II_ - 1, 1)
                            Exit For
                        End If
                    Next
                End If

                For II_ = 0 To CMM_LIST.GetUpperBound(0)
                    CMM_LIST(II_, 0) = _AHU_DEF_COMBO_LIST_REC(I_).VALUE(II_)
                Next

            ElseIf _AHU_DEF_COMBO_LIST_REC(I_).C_NAME.Contains("DESIGN_OPER_AIR_PRESS_UNIT_UNIT") Then
                ' Pressure units repeat the same pairing into PRESS_LIST, again testing the longer
                ' _UNIT_UNIT name first.
                If PRESS_LIST Is Nothing Then
                    For II_ = 0 To _AHU_DEF_COMBO_LIST_REC(I_).VALUE.GetUpperBound(0)
                        If _AHU_DEF_COMBO_LIST_REC(I_).VALUE(II_) = "" Then
                            ReDim PRESS_LIST(II_ - 1, 1)
                            Exit For
                        End If
                    Next
                End If

                For II_ = 0 To PRESS_LIST.GetUpperBound(0)
                    PRESS_LIST(II_, 1) = _AHU_DEF_COMBO_LIST_REC(I_).VALUE(II_)
                Next
            ElseIf _AHU_DEF_COMBO_LIST_REC(I_).C_NAME.Contains("DESIGN_OPER_AIR_PRESS_UNIT") Then
                If PRESS_LIST Is Nothing Then
                    For II_ = 0 To _AHU_DEF_COMBO_LIST_REC(I_).VALUE.GetUpperBound(0)
                        If _AHU_DEF_COMBO_LIST_REC(I_).VALUE(II_) = "" Then
                            ReDim PRESS_LIST(II_ - 1, 1)
                            Exit For
                        End If
                    Next
                End If

                For II_ = 0 To PRESS_LIST.GetUpperBound(0)
                    PRESS_LIST(II_, 0) = _AHU_DEF_COMBO_LIST_REC(I_).VALUE(II_)
                Next
            End If
        Next


        ' UNIT_DISP is rebuilt only when both lists were found; otherwise it keeps its earlier
        ' contents, which is Nothing on the first call.
        If PRESS_LIST Is Nothing = False And CMM_LIST Is Nothing = False Then
            ' Upper bound is the sum of both upper bounds plus one, which is the total row count
            ' minus one: with 3 flow rows (bound 2) and 4 pressure rows (bound 3) it is 6, giving
            ' 7 rows.
            ReDim UNIT_DISP(PRESS_LIST.GetUpperBound(0) + CMM_LIST.GetUpperBound(0) + 1, 1)
            For I_ = 0 To CMM_LIST.GetUpperBound(0)
                UNIT_DISP(I_, 0) = CMM_LIST(I_, 0)
                UNIT_DISP(I_, 1) = CMM_LIST(I_, 1)
            Next

            For I_ = 0 To PRESS_LIST.GetUpperBound(0)
                ' Pressure rows begin right after the last flow row, at index 3 in the example
                ' above.
                UNIT_DISP(CMM_LIST.GetUpperBound(0) + 1 + I_, 0) = PRESS_LIST(I_, 0)
                UNIT_DISP(CMM_LIST.GetUpperBound(0) + 1 + I_, 1) = PRESS_LIST(I_, 1)
            Next

        End If
    End Sub
    '--------------------------------------------------------------------------------------------
    Public Function GET_UNIT_DISP(ByVal UNIT As String) As String
        ' Returns the display text for a unit code, compared without regard to case; the table is
        ' built on the first call.
        Dim I_ As Integer

        If UNIT_DISP Is Nothing Then
            MAKE_UNIT_DISP_INIT()
        End If


        ' Empty text is the result when no row matches; the loop stops at the first match, so a
        ' code listed twice returns the earlier row's text.
        GET_UNIT_DISP = ""
        For I_ = 0 To UNIT_DISP.GetUpperBound(0)
            If UCase(UNIT) = UCase(UNIT_DISP(I_, 0)) Then
                GET_UNIT_DISP = UNIT_DISP(I_, 1)
                Exit For
            End If

        Next

    End Function

    '--------------------------------------------------------------------------------------------
    Public Function UNIT_CHANGE(ByVal ORG_UNIT As String, ByVal REPLACE_UNIT As String, ByVal VALUE As String, _
                                Optional ByVal AIR_TEMPERATURE As Double = -999.0, _
                                     Optional ByVal AIR_ALTITUDE As Double = -999.0, _
                                      Optional ByVal AIR_DENCITY As Double = -999.0, Optional ByVal ROUND_NONE As Boolean = False) As Double


        ' Converts in two steps: the source is first brought to a base unit (mmAq for pressure,
        ' CMH for flow), then the base is turned into the target unit. Pressure may also be scaled
        ' for air density. Unless ROUND_NONE is True, the result is rounded by formatting it to
        ' text and reading it back with Val. The optional numbers use -999.0 to mean not given.
        Dim RSLT As Double
        '--- 2013-02-04 PRSS F형 -> S형 PRESS에서 콤마( , )으로 문제 발생
        VALUE = Val(VALUE)
        ' RSLT starts as the unconverted number, so a target unit that matches none of the
        ' branches below returns the input as it was given.
        RSLT = Val(VALUE)
        ORG_UNIT = UCase(ORG_UNIT)
        REPLACE_UNIT = UCase(REPLACE_UNIT)

        ' Case and spaces are removed from both codes, so "mm Aq" and "MMAQ" name the same unit.
        ORG_UNIT = ORG_UNIT.Replace(" ", "")
        REPLACE_UNIT = REPLACE_UNIT.Replace(" ", "")

        '-------------------------
        '---- 압력단위
        '-------------------------
        If UCase(ORG_UNIT).Contains("AQ") Or UCase(ORG_UNIT).Contains("BAR") Or UCase(ORG_UNIT).Contains("PA") Then
            If ORG_UNIT = "MMAQ" Then
            ElseIf ORG_UNIT = "KPA" Then
                ' Example: 2 kPa becomes 2 × 101.9716 = 203.9432 mmAq.
                VALUE = Val(VALUE) * 101.9716
            ElseIf ORG_UNIT = "MPA" Then
                VALUE = Val(VALUE) * 101971.6
            ElseIf ORG_UNIT = "PA" Then
                VALUE = Val(VALUE) * 0.1019716
            ElseIf ORG_UNIT = "MBAR" Then
                VALUE = Val(VALUE) * 10.19716
            ElseIf ORG_UNIT = "INAQ" Then
                VALUE = Val(VALUE) * 25.40005
            End If


            ' Density correction: an explicit density wins; otherwise it is used only when
            ' temperature and altitude are both given. The mmAq value is multiplied by the ratio
            ' of that density to DEFAULT_AIR_DENCITY, and with none of the three given it is left
            ' unscaled.
            If AIR_DENCITY <> -999.0 Then
                VALUE = CDbl(VALUE) * (AIR_DENCITY / DEFAULT_AIR_DENCITY)
            ElseIf AIR_TEMPERATURE <> -999.0 And AIR_ALTITUDE <> -999 Then
                Dim D_, P_, RS_, Y_, H_ As Double
                H_ = AIR_ALTITUDE
                D_ = AIR_TEMPERATURE
                ' Pressure in Pa at an altitude of H metres by the formula in this line; at H = 0
                ' it is 101325.
                P_ = 101325.0 * (1 - 0.0000225577 * H_) ^ (5.2559)
                ' Density is that pressure divided by 288.035 times the absolute temperature: at 0
                ' m and 20 °C, 101325 / (288.035 × 293.15) ≈ 1.200.
                RS_ = 288.035 * (D_ + 273.15) / P_
                Y_ = 1 / RS_
                VALUE = CDbl(VALUE) * (Y_ / DEFAULT_AIR_DENCITY)

            End If

            ' From mmAq to the target: mmAq is formatted with "0.#" (one decimal), the others with
            ' "0.###" (three decimals), and the text is read back with Val, so 203.9432 mmAq to
            ' mmAq gives 203.9. The pressure path has no same-unit shortcut, so mmAq to mmAq still
            ' goes through the density scaling and the rounding.
            If REPLACE_UNIT = "MMAQ" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE)
                Else
                    RSLT = Val(Format(Val(VALUE), "0.#"))
                End If
            ElseIf REPLACE_UNIT = "KPA" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) / 101.9716
                Else
                    RSLT = Val(Format(Val(VALUE) / 101.9716, "0.###"))
                End If
            ElseIf REPLACE_UNIT = "MPA" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) / 101971.6
                Else
                    RSLT = Val(Format(Val(VALUE) / 101971.6, "0.###"))
                End If
            ElseIf REPLACE_UNIT = "PA" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) / 0.1019716
                Else
                    RSLT = Val(Format(Val(VALUE) / 0.1019716, "0.###"))
                End If
            ElseIf REPLACE_UNIT = "INAQ" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 0.03937008
                Else
                    RSLT = Val(Format(Val(VALUE) * 0.03937008, "0.###"))
                End If
            ElseIf REPLACE_UNIT = "MBAR" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 0.0980665
                Else
                    RSLT = Val(Format(Val(VALUE) * 0.0980665, "0.###"))
                End If
            End If

            '-------------------------
            '---- 유량단위
            '-------------------------
        ElseIf REPLACE_UNIT = ORG_UNIT Then
            ' Same flow unit on both sides returns the number as given, with no rounding whatever
            ' ROUND_NONE is.
            RSLT = CDbl(VALUE)
        Else
            ' The source flow is brought to CMH, with the ㎥ and FT³ spellings taken as aliases; an
            ' unknown source code is treated as already being CMH. Example: 100 CMM becomes 6000
            ' CMH.
            If ORG_UNIT = "CMH" Or ORG_UNIT = "㎥/H" Then
            ElseIf ORG_UNIT = "CMM" Or ORG_UNIT = "㎥/M" Then
                VALUE = Val(VALUE) * 60
            ElseIf ORG_UNIT = "CMS" Or ORG_UNIT = "㎥/S" Then
                VALUE = Val(VALUE) * 60 * 60
            ElseIf ORG_UNIT = "NCMH" Then
                ' NCMH scales by AIR_TEMPERATURE in °C: at 20 the factor is 293 / 273 ≈ 1.0733, so
                ' this source needs the temperature argument.
                VALUE = Val(VALUE) * (Val(AIR_TEMPERATURE) + 273.0) / 273.0
            ElseIf ORG_UNIT = "NCMM" Then
                VALUE = Val(VALUE) / 0.931742 * 60

            ElseIf ORG_UNIT = "CFH" Or ORG_UNIT = "FT³/H" Then
                VALUE = Val(VALUE) * 0.02831684
            ElseIf ORG_UNIT = "CFM" Or ORG_UNIT = "FT³/M" Then
                VALUE = Val(VALUE) * 1.699011
            ElseIf ORG_UNIT = "CFS" Or ORG_UNIT = "FT³/S" Then
                VALUE = Val(VALUE) * 101.9407
            ElseIf ORG_UNIT = "L/H" Then
                VALUE = Val(VALUE) * 0.001
            ElseIf ORG_UNIT = "L/M" Then
                VALUE = Val(VALUE) * 0.06
            ElseIf ORG_UNIT = "L/S" Then
                VALUE = Val(VALUE) * 3.6
            End If

            ' From CMH to the target: CMH is rounded to a whole number with "00" and the others to
            ' two decimals with "00.##" before Val reads the text back. Example: 6000 CMH to CFM
            ' is 6000 × 35.317 / 60 = 3531.7.
            If REPLACE_UNIT = "CMH" Or REPLACE_UNIT = "㎥/H" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE)
                Else
                    RSLT = Val(Format(Val(VALUE), "00"))
                End If
            ElseIf REPLACE_UNIT = "CMM" Or REPLACE_UNIT = "㎥/M" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) / 60.0
                Else
                    RSLT = Val(Format(Val(VALUE) / 60.0, "00.##"))
                End If
            ElseIf REPLACE_UNIT = "CMS" Or REPLACE_UNIT = "㎥/S" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) / 60.0 / 60.0
                Else
                    RSLT = Val(Format(Val(VALUE) / 60.0 / 60.0, "00.##"))
                End If
            ElseIf REPLACE_UNIT = "NCMH" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 0.931742
                Else
                    RSLT = Val(Format(Val(VALUE) * 0.931742, "00.##"))
                End If

            ElseIf REPLACE_UNIT = "NCMM" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 0.931742 / 60
                Else
                    RSLT = Val(Format(Val(VALUE) * 0.931742 / 60, "00.##"))
                End If

            ElseIf REPLACE_UNIT = "CFH" Or REPLACE_UNIT = "FT³/H" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 35.317
                Else
                    RSLT = Val(Format(Val(VALUE) * 35.317, "00.##"))
                End If
            ElseIf REPLACE_UNIT = "CFM" Or REPLACE_UNIT = "FT³/M" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 35.317 / 60.0
                Else
                    RSLT = Val(Format(Val(VALUE) * 35.317 / 60.0, "00.##"))
                End If
            ElseIf REPLACE_UNIT = "CFS" Or REPLACE_UNIT = "FT³/S" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 35.317 / 60.0 / 60.0
                Else
                    RSLT = Val(Format(Val(VALUE) * 35.317 / 60.0 / 60.0, "00.##"))
                End If

            ElseIf REPLACE_UNIT = "L/H" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 999.9999
                Else
                    RSLT = Val(Format(Val(VALUE) * 999.9999, "00.##"))
                End If
            ElseIf REPLACE_UNIT = "L/M" Then
                If ROUND_NONE = True Then
                    RSLT = Val(VALUE) * 999.9999 / 60.0
                Else
                    RSLT = Val(Format(Val(VALUE) * 999.9999 / 60.0, "00.##"))
                End If
            ElseIf REPLACE_UNIT = "L/S" Then
                If ROUND_NONE = True Then

                    RSLT = Val(VALUE) * 999.9999 / 60.0 / 60.0
                Else
                    RSLT = Val(Format(Val(VALUE) * 999.9999 / 60.0 / 60.0, "00.##"))
                End If
            End If
        End If
        UNIT_CHANGE = RSLT
    End Function


    '--------------------------------------------------------------------
    Public Function HEAD_TITLE_PRINT(ByVal Graphic As Graphics, ByVal NO As Integer, Optional ByVal SUB_TITLE As Boolean = False) As Integer
        ' Draws the page header on Graphic and returns the row where the caller's body can begin.
        ' Positions are rows and columns in the units that My_Rect, My_DrawString and My_Line
        ' take, offset from the shared InitLine, InitCol, EndLine and EndCol. NO picks the title;
        ' NO = 0 stops after the project block, and any other value also draws the six-row fan
        ' data block.
        Dim TEMP_STR As String
        Dim TMP_ARRAY() As Integer
        Dim TMP_ARRAY1() As Integer

        '---- Line  출력
        '-----------------------
        My_Rect(pfont, InitLine - 1, InitCol - 2, EndLine, EndCol, Graphic, 0, 0, 2)

        '---- WITDH , HEIGHT 측정
        '-----------------------------------------
        Dim PRINT_UNIT_MEASURE As SizeF = Graphic.MeasureString(Trim("123456789"), pfont)

        '--- 타이틀 로고
        '--------------------
        If NO = 0 Then
            ' Titles for NO 0 to 3 are drawn in Lfont above the frame; any other NO draws no title
            ' but the rest of the header still follows.
            My_DrawString("FAN DATA SHEET", pfont, InitLine - 3, InitCol + 10, Graphic, Lfont)
        ElseIf NO = 1 Then
            My_DrawString("FAN PERFORMANCE", pfont, InitLine - 3, InitCol + 10, Graphic, Lfont)
        ElseIf NO = 2 Then
            My_DrawString("ANTI-ISOLATOR SHEET", pfont, InitLine - 3, InitCol + 10, Graphic, Lfont)
        ElseIf NO = 3 Then
            My_DrawString("SOUND POWER SHEET", pfont, InitLine - 3, InitCol + 10, Graphic, Lfont)
        End If

        '--- COMPANY MARK 그림 출력
        '-----------------------------------
        If LINE_HEIGHT_SCALE = 1.5 Then
            ' The mark's position converts rows and columns to pixels with the measured sample
            ' text: a column is one tenth of the width of "123456789" and a row is its full
            ' height. With LINE_HEIGHT_SCALE at 1.5 the mark sits one row higher than otherwise.
            Graphic.DrawImage(DORRERIX_MARK_IMAGE, CSng(InitCol * PRINT_UNIT_MEASURE.Width / 10), CSng((InitLine - 3) * PRINT_UNIT_MEASURE.Height), CSng(DORRERIX_MARK_IMAGE.Width / 2), CSng(DORRERIX_MARK_IMAGE.Height / 2))
        Else
            Graphic.DrawImage(DORRERIX_MARK_IMAGE, CSng(InitCol * PRINT_UNIT_MEASURE.Width / 10), CSng((InitLine - 2) * PRINT_UNIT_MEASURE.Height), CSng(DORRERIX_MARK_IMAGE.Width / 2), CSng(DORRERIX_MARK_IMAGE.Height / 2))
        End If
        '---- 결제란 출력
        '----------------------------
        Dim TMP1_strings() As Double = {InitLine - 3, InitLine - 2}


        Dim A_, B_ As Double
        ' Sign-off box, drawn only when APPROVAL_LINE_PRINT is non-zero: five cells 9 columns wide
        ' from EndCol - 45 to EndCol, a label row 1.5 rows tall and the names below it. The second
        ' and third rectangles give the inner cell borders, and the one starting at A_ + 1.5
        ' separates the labels from the names.
        If _MAIN_FORM_TABLE_T_REC.APPROVAL_LINE_PRINT <> 0 Then
            A_ = InitLine - 4
            My_Rect(pfont, A_, EndCol - 45, InitLine - 1, EndCol, Graphic, 0, 0, 1)
            My_Rect(pfont, A_, EndCol - 36, InitLine - 1, EndCol - 27, Graphic, 0, 0, 1)
            My_Rect(pfont, A_, EndCol - 18, InitLine - 1, EndCol - 9, Graphic, 0, 0, 1)

            My_Rect(pfont, A_ + 1.5, EndCol - 45, InitLine - 1, EndCol, Graphic, 0, 0, 1)
            My_DrawString("Creation", pfont, A_ + 0.2, EndCol - 45, Graphic)

            My_DrawString("  Check  ", pfont, A_ + 0.2, EndCol - 36, Graphic)
            My_DrawString("Approval", pfont, A_ + 0.2, EndCol - 27, Graphic)
            My_DrawString("Customer", pfont, A_ + 0.2, EndCol - 18, Graphic)
            My_DrawString("   User  ", pfont, A_ + 0.2, EndCol - 9, Graphic)

            ' A_ moves down to the name row, 1.5 below the label row.
            A_ = A_ + 1.5

            My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_PER_CREATION, pfont, A_ + 0.2, EndCol - 45, Graphic)
            My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_PER_CHECKED, pfont, A_ + 0.2, EndCol - 36, Graphic)
            My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_PER_APPROVAL, pfont, A_ + 0.2, EndCol - 27, Graphic)
            My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_PER_CUSTOMER, pfont, A_ + 0.2, EndCol - 18, Graphic)
            My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_PER_USER, pfont, A_ + 0.2, EndCol - 9, Graphic)


        End If

        '--- B_ section
        '-------------------------------
        B_ = InitLine - 0.5

        '--- Y Coordinate
        '----------------------------------
        TMP_ARRAY = {0, 13, 40, 59, 70, 80, 85, 95, 100}
        ' TMP_ARRAY holds the column offsets from InitCol of each label and value cell; the
        ' vertical dividers at the end of this block use the same offsets, so changing one moves
        ' text and grid together.
        My_DrawString("Owner", pfont, B_, InitCol + TMP_ARRAY(0), Graphic)
        My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_OWNER, pfont, B_, InitCol + TMP_ARRAY(1), Graphic)

        My_DrawString(" Project Name", pfont, B_, InitCol + TMP_ARRAY(2), Graphic)
        My_DrawString(" " & _MAIN_FORM_TABLE_T_REC.PRJ_PROJECT_NAME, pfont, B_, InitCol + TMP_ARRAY(3), Graphic)

        '-- L I N E 
        '------------------------------

        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 1, 0)

        ' Each row sits 1.2 below the one before, and its separator line is drawn 0.8 below its
        ' text.
        B_ = B_ + 1.2

        My_DrawString("Customer", pfont, B_, InitCol + TMP_ARRAY(0), Graphic)
        My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_CUSTOMER, pfont, B_, InitCol + TMP_ARRAY(1), Graphic)

        My_DrawString(" Equipment NAME", pfont, B_, InitCol + TMP_ARRAY(2), Graphic)
        My_DrawString(" " & _MAIN_FORM_TABLE_T_REC.PRJ_EQUIP_NAME, pfont, B_, InitCol + TMP_ARRAY(3), Graphic)

        '-- L I N E 
        '------------------------------

        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 1, 0)

        B_ = B_ + 1.2

        My_DrawString("Site", pfont, B_, InitCol + TMP_ARRAY(0), Graphic)
        My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_SITE, pfont, B_, InitCol + TMP_ARRAY(1), Graphic)

        My_DrawString(" Equipment NO.", pfont, B_, InitCol + TMP_ARRAY(2), Graphic)
        My_DrawString(" " & _MAIN_FORM_TABLE_T_REC.PRJ_EQUIP_NO, pfont, B_, InitCol + TMP_ARRAY(3), Graphic)

        '---- SITE DATE 
        '----------------------------------------
        My_DrawString(" Date", pfont, B_, InitCol + TMP_ARRAY(6), Graphic)
        ' Date takes offsets 6 and 7 on the third row, which is why the dividers at those offsets
        ' begin one row higher than those for the quantity row.
        My_DrawString(" " & _MAIN_FORM_TABLE_T_REC.PRJ_DATE, pfont, B_, InitCol + TMP_ARRAY(7), Graphic)

        '-- L I N E 
        '------------------------------

        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 1, 0)

        B_ = B_ + 1.2

        My_DrawString("Service Area", pfont, B_, InitCol + TMP_ARRAY(0), Graphic)
        My_DrawString(_MAIN_FORM_TABLE_T_REC.PRJ_SERVICE_AREA, pfont, B_, InitCol + TMP_ARRAY(1), Graphic)

        My_DrawString(" Q'TY (Operat'By)", pfont, B_, InitCol + TMP_ARRAY(2), Graphic)
        My_DrawString(" " & _MAIN_FORM_TABLE_T_REC.PRJ_QTY_OPERRATE, pfont, B_, InitCol + TMP_ARRAY(3), Graphic)
        My_DrawString(" Stand by", pfont, B_, InitCol + TMP_ARRAY(4), Graphic)
        My_DrawString(" " & _MAIN_FORM_TABLE_T_REC.PRJ_QTY_STANBY, pfont, B_, InitCol + TMP_ARRAY(5), Graphic)

        '---- QTY TOT
        '------------------------------------
        My_DrawString(" Total By", pfont, B_, InitCol + TMP_ARRAY(6), Graphic)
        ' The total is computed here with Val on both quantity texts, so a quantity that is not a
        ' number counts as its leading number, or 0.
        My_DrawString(" " & Val(_MAIN_FORM_TABLE_T_REC.PRJ_QTY_OPERRATE) + Val(_MAIN_FORM_TABLE_T_REC.PRJ_QTY_STANBY), pfont, B_, InitCol + TMP_ARRAY(7), Graphic)
        My_DrawString(" set", pfont, B_, InitCol + TMP_ARRAY(8), Graphic)

        '-- L I N E 
        '------------------------------
        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 2, 0)

        ' Dividers at offsets 1 to 3 run the full block height from InitLine - 1; the others start
        ' lower because their cells exist only on the last rows: offsets 4, 5 and 8 span the
        ' quantity row, 6 and 7 the date and quantity rows.
        My_Line(pfont, InitLine - 1, InitCol + TMP_ARRAY(1), B_ + 0.8, InitCol + TMP_ARRAY(1), Graphic, 0, 0, 1, 0)
        My_Line(pfont, InitLine - 1, InitCol + TMP_ARRAY(2), B_ + 0.8, InitCol + TMP_ARRAY(2), Graphic, 0, 0, 1, 0)
        My_Line(pfont, InitLine - 1, InitCol + TMP_ARRAY(3), B_ + 0.8, InitCol + TMP_ARRAY(3), Graphic, 0, 0, 1, 0)

        My_Line(pfont, (B_ - 1.2) + 0.8, InitCol + TMP_ARRAY(4), B_ + 0.8, InitCol + TMP_ARRAY(4), Graphic, 0, 0, 1, 0)
        My_Line(pfont, (B_ - 1.2) + 0.8, InitCol + TMP_ARRAY(5), B_ + 0.8, InitCol + TMP_ARRAY(5), Graphic, 0, 0, 1, 0)


        My_Line(pfont, (B_ - 2.4) + 0.8, InitCol + TMP_ARRAY(6), B_ + 0.8, InitCol + TMP_ARRAY(6), Graphic, 0, 0, 1, 0)
        My_Line(pfont, (B_ - 2.4) + 0.8, InitCol + TMP_ARRAY(7), B_ + 0.8, InitCol + TMP_ARRAY(7), Graphic, 0, 0, 1, 0)
        My_Line(pfont, (B_ - 1.2) + 0.8, InitCol + TMP_ARRAY(8), B_ + 0.8, InitCol + TMP_ARRAY(8), Graphic, 0, 0, 1, 0)


        '-- 마지막 행번호........
        '---------------------------
        B_ = B_ + 1.2
        ' The return value rounds the next row start with CInt: with InitLine at 10, B_ goes 9.5,
        ' 10.7, 11.9, 13.1 and then 14.3, so 14 is returned.
        HEAD_TITLE_PRINT = CInt(B_)

        ' The data sheet (NO = 0) ends here; other pages go on to the fan data block and return
        ' again at its end.
        If NO = 0 Then Exit Function

        '---------------------------------
        '                    FAN DATA
        '---------------------------------

        '---- Y Coordinate
        '----------------------------------
        TMP_ARRAY1 = {0, 20, 32, 37, 55, 64, 70, 93, 102}

        ' The fan block has its own column offsets in TMP_ARRAY1; values go through StrConvert
        ' with a width of 11 in the first value column and 8 in the others, so they fit between
        ' the dividers.
        My_DrawString("Capacity(Air Volum)", pfont, B_, InitCol + TMP_ARRAY1(0), Graphic)

        My_DrawString(StrConvert(Format(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_INPUT, "#,##0.#"), 11, False), pfont, B_, InitCol + TMP_ARRAY1(1), Graphic)
        My_DrawString(GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_UNIT), pfont, B_, InitCol + TMP_ARRAY1(2), Graphic)

        My_DrawString(" Static Pressure", pfont, B_, InitCol + TMP_ARRAY1(3), Graphic)
        ' The selected model's pressures are in mmAq and are converted to the project unit before
        ' being formatted with one decimal and thousands separators.
        My_DrawString(StrConvert(Format(UNIT_CHANGE("MMAQ", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).정압), "#,##0.0"), 8, False), pfont, B_, InitCol + TMP_ARRAY1(4), Graphic)
        My_DrawString(" " & GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), pfont, B_, InitCol + TMP_ARRAY1(5), Graphic)


        My_DrawString(" Total Pressure", pfont, B_, InitCol + TMP_ARRAY1(6), Graphic)
        My_DrawString(" " & StrConvert(Format(UNIT_CHANGE("MMAQ", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT, SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).전압), "#,##0.0"), 7, False), pfont, B_, InitCol + TMP_ARRAY1(7), Graphic)

        My_DrawString(" " & GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), pfont, B_, InitCol + TMP_ARRAY1(8), Graphic)


        '-- L I N E 
        '------------------------------
        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 1, 0)

        ' This divider after the first value column covers only the capacity row; a longer one at
        ' the same offset is drawn further down for the rows below.
        My_Line(pfont, (B_ - 1.2) + 0.8, InitCol + TMP_ARRAY1(2), B_ + 0.7, InitCol + TMP_ARRAY1(2), Graphic, 0, 0, 1, 0)


        B_ = B_ + 1.2

        My_DrawString("Fan Model Name", pfont, B_, InitCol + TMP_ARRAY1(0), Graphic)
        My_DrawString(" " & SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).MODEL_NAME, pfont, B_, InitCol + TMP_ARRAY1(1), Graphic)
        My_DrawString(" Fan Shaft Speed", pfont, B_, InitCol + TMP_ARRAY1(3), Graphic)


        My_DrawString(StrConvert(Format(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).회전수, "#,##0"), 8, False), pfont, B_, InitCol + TMP_ARRAY1(4), Graphic)
        My_DrawString(" rpm", pfont, B_, InitCol + TMP_ARRAY1(5), Graphic)

        My_DrawString(" Fan Total Efficiency", pfont, B_, InitCol + TMP_ARRAY1(6), Graphic)

        My_DrawString(StrConvert(Format(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).전압효율, "0.0"), 8, False), pfont, B_, InitCol + TMP_ARRAY1(7), Graphic)
        My_DrawString(" %", pfont, B_, InitCol + TMP_ARRAY1(8), Graphic)


        '-- L I N E 
        '------------------------------
        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 1, 0)

        B_ = B_ + 1.2

        My_DrawString("Shaft Power", pfont, B_, InitCol + TMP_ARRAY1(0), Graphic)

        ' Shaft power is rounded to two decimals before the width is applied; the motor margin
        ' next to it is rounded to a whole number.
        My_DrawString(StrConvert(MY_ROUND(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).축동력, 2), 11, False), pfont, B_, InitCol + TMP_ARRAY1(1), Graphic)
        My_DrawString(" kW", pfont, B_, InitCol + TMP_ARRAY1(2), Graphic)

        My_DrawString(" Motor Margin", pfont, B_, InitCol + TMP_ARRAY1(3), Graphic)

        My_DrawString(StrConvert(MY_ROUND(_MAIN_FORM_TABLE_T_REC.POWER_FACTOR, 0), 8, False), pfont, B_, InitCol + TMP_ARRAY1(4), Graphic)
        My_DrawString(" %", pfont, B_, InitCol + TMP_ARRAY1(5), Graphic)


        My_DrawString(" Rated Power (Motor)", pfont, B_, InitCol + TMP_ARRAY1(6), Graphic)

        My_DrawString(StrConvert(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).모터KW, 8, False), pfont, B_, InitCol + TMP_ARRAY1(7), Graphic)
        My_DrawString(" kW", pfont, B_, InitCol + TMP_ARRAY1(8), Graphic)

        '-- L I N E 
        '------------------------------
        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 1, 0)

        ' This divider at offset 2 runs from the shaft-power row down past the next three rows,
        ' ending at B_ + 4.3.
        My_Line(pfont, (B_ - 1.2) + 0.8, InitCol + TMP_ARRAY1(2), B_ + 3.8 + 0.5, InitCol + TMP_ARRAY1(2), Graphic, 0, 0, 1, 0)


        '----------------------------
        B_ = B_ + 1.2

        My_DrawString("Max Power", pfont, B_, InitCol + TMP_ARRAY1(0), Graphic)
        My_DrawString(StrConvert(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).MAX_BKW, 11, False), pfont, B_, InitCol + TMP_ARRAY1(1), Graphic)
        My_DrawString(" kW", pfont, B_, InitCol + TMP_ARRAY1(2), Graphic)
        My_DrawString(" Max Speed", pfont, B_, InitCol + TMP_ARRAY1(3), Graphic)
        My_DrawString(StrConvert(Format(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).MAX_RPM, "#,##0"), 8, False), pfont, B_, InitCol + TMP_ARRAY1(4), Graphic)
        My_DrawString(" rpm", pfont, B_, InitCol + TMP_ARRAY1(5), Graphic)

        My_DrawString(" Impeller Out Diameter", pfont, B_, InitCol + TMP_ARRAY1(6), Graphic)

        My_DrawString(StrConvert(_MAIN_FORM_TABLE_T_REC.CONST_IMPPELLER_DIA, 8, False), pfont, B_, InitCol + TMP_ARRAY1(7), Graphic)
        My_DrawString(" mm", pfont, B_, InitCol + TMP_ARRAY1(8), Graphic)

        '-- L I N E 
        '------------------------------
        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 1, 0)


        '----------------------------
        B_ = B_ + 1.2

        My_DrawString("Fan Outlet Dim.", pfont, B_, InitCol + TMP_ARRAY1(0), Graphic)

        ' Outlet size is free text; when it is longer than 11 characters its spaces are removed so
        ' it fits the 11-wide value column.
        TEMP_STR = _MAIN_FORM_TABLE_T_REC.CONST_SIZE_OUTLET
        If TEMP_STR.Length > 11 Then
            TEMP_STR = _MAIN_FORM_TABLE_T_REC.CONST_SIZE_OUTLET.Replace(" ", "")
        End If

        My_DrawString(StrConvert(TEMP_STR, 11, False), pfont, B_, InitCol + TMP_ARRAY1(1), Graphic)

        My_DrawString(" mm", pfont, B_, InitCol + TMP_ARRAY1(2), Graphic)

        My_DrawString(" Fan Inlet Dim.", pfont, B_, InitCol + TMP_ARRAY1(3), Graphic)

        ' Inlet size is read with Val, so only its leading number is printed.
        My_DrawString(StrConvert(Format(Val(_MAIN_FORM_TABLE_T_REC.CONST_SIZE_INLET), "#,##0"), 8, False), pfont, B_, InitCol + TMP_ARRAY1(4), Graphic)
        My_DrawString(" mm", pfont, B_, InitCol + TMP_ARRAY1(5), Graphic)

        My_DrawString(" Impeller Tip Speed", pfont, B_, InitCol + TMP_ARRAY1(6), Graphic)

        My_DrawString(StrConvert(Format(_MAIN_FORM_TABLE_T_REC.CONST_IMPPELLER_TIP_SPEED, "#,##0.0"), 8, False), pfont, B_, InitCol + TMP_ARRAY1(7), Graphic)
        My_DrawString(" m/s", pfont, B_, InitCol + TMP_ARRAY1(8), Graphic)

        '-- L I N E 
        '------------------------------
        My_Line(pfont, B_ + 0.8, InitCol - 2, B_ + 0.8, EndCol, Graphic, 0, 0, 1, 0)

        B_ = B_ + 1.2

        My_DrawString("Outlet air Vel.", pfont, B_, InitCol + TMP_ARRAY1(0), Graphic)

        My_DrawString(StrConvert(Format(SearchData(Mod_Curve_CALCULATION.SelectedModelIndex).출구유속, "#,##0.0"), 11, False), pfont, B_, InitCol + TMP_ARRAY1(1), Graphic)

        My_DrawString(" m/s", pfont, B_, InitCol + TMP_ARRAY1(2), Graphic)

        ' Same inlet velocity formula as in PRINT_EXCELL_HEAD_DESIGN, but rounded to one decimal:
        ' 300 CMM through a 500 mm inlet prints 25.5.
        Dim VEL As Double = MY_ROUND(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM / (Math.PI * ((CDbl(_MAIN_FORM_TABLE_T_REC.CONST_SIZE_INLET) / 1000) ^ 2) / 4 * 60), 1)

        My_DrawString(" Inlet air Vel.", pfont, B_, InitCol + TMP_ARRAY1(3), Graphic)
        My_DrawString(StrConvert(VEL, 8, False), pfont, B_, InitCol + TMP_ARRAY1(4), Graphic)
        My_DrawString(" m/s", pfont, B_, InitCol + TMP_ARRAY1(5), Graphic)

        ' The belt row has a label but no value, which is why the divider at offset 8 ends one row
        ' above it.
        My_DrawString(" Belt TypeT & V-Pulley", pfont, B_, InitCol + TMP_ARRAY1(6), Graphic)

        '-- L I N E 
        '------------------------------
        My_Line(pfont, (B_ - 7.2) + 0.8, InitCol + TMP_ARRAY1(1), B_ + 0.7, InitCol + TMP_ARRAY1(1), Graphic, 0, 0, 1, 0)
        ' The fan block's column dividers start at B_ - 7.2 + 0.8, the separator six rows above
        ' the last row, which is the line under the project block, and end just under the last
        ' row.
        My_Line(pfont, (B_ - 7.2) + 0.8, InitCol + TMP_ARRAY1(3), B_ + 0.7, InitCol + TMP_ARRAY1(3), Graphic, 0, 0, 1, 0)
        My_Line(pfont, (B_ - 7.2) + 0.8, InitCol + TMP_ARRAY1(4), B_ + 0.7, InitCol + TMP_ARRAY1(4), Graphic, 0, 0, 1, 0)
        My_Line(pfont, (B_ - 7.2) + 0.8, InitCol + TMP_ARRAY1(5), B_ + 0.7, InitCol + TMP_ARRAY1(5), Graphic, 0, 0, 1, 0)

        My_Line(pfont, (B_ - 7.2) + 0.8, InitCol + TMP_ARRAY1(6), B_ + 0.7, InitCol + TMP_ARRAY1(6), Graphic, 0, 0, 1, 0)
        My_Line(pfont, (B_ - 7.2) + 0.8, InitCol + TMP_ARRAY1(7), B_ + 0.7, InitCol + TMP_ARRAY1(7), Graphic, 0, 0, 1, 0)
        My_Line(pfont, (B_ - 7.2) + 0.8, InitCol + TMP_ARRAY1(8), (B_ - 1.2) + 0.8, InitCol + TMP_ARRAY1(8), Graphic, 0, 0, 1, 0)

        '------------------------------------
        HEAD_TITLE_PRINT = CInt(B_)

    End Function

    '---------------------------------------------------------------------
    Public Function PREINTER_SELECT() As Boolean
        '----- print폼 출력
        Dim PDialog As New PrintDialog()
        ' Shows the standard print dialog; only on OK are the chosen settings stored in the shared
        ' PRT_result and True returned. On cancel PRT_result keeps whatever it held before.
        If PDialog.ShowDialog() = DialogResult.OK Then         '--- PRINT 설정 화면 SHOW
            PRT_result = PDialog.PrinterSettings
            PREINTER_SELECT = True
        Else
            PREINTER_SELECT = False
        End If
    End Function

    ''' <summary>
    ''' Turns a stored option index into one line of checkbox text, with ■ on the chosen option and
    ''' □ on the others. VALUE_TYPE is uppercased and matched with Contains, and the first matching
    ''' branch wins when several keys fit; a key that matches none returns an empty string.
    ''' </summary>
    Public Function EX_PRINT(ByVal VALUE_TYPE As String, ByVal VALUE As Integer) As String

        EX_PRINT = ""
        VALUE_TYPE = UCase(VALUE_TYPE)
        If VALUE_TYPE.Contains("DESIGN_OPER_PURPOSE") Then
            ' For the purpose field any value other than 0 or 1 marks Exhaust Air; several groups
            ' below also let Else select their last option.
            If VALUE = 0 Then
                EX_PRINT = "■ Supply Air      " & "□ Return Air      " & "□ Exhaust Air"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ Supply Air      " & "■ Return Air      " & "□ Exhaust Air"
            Else
                EX_PRINT = "□ Supply Air      " & "□ Return Air      " & "■ Exhaust Air"
            End If
        ElseIf VALUE_TYPE.Contains("DESIGN_OPER_INSTALL") Then
            ' Groups with no Else, such as this one, return an empty string for an index outside
            ' the listed ones, for example 2 here.
            If VALUE = 0 Then
                EX_PRINT = "       ■  OUTDOOR" & "      □  INDOOR"
            ElseIf VALUE = 1 Then
                EX_PRINT = "       □  OUTDOOR" & "      ■  INDOOR"
            End If

        ElseIf VALUE_TYPE.Contains("DESIGN_OPER_AIR_TOT_PRESS") Then
            If VALUE = 0 Then
                EX_PRINT = "■ Ps  □ Pt"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ Ps  ■ Pt"
            End If
        ElseIf VALUE_TYPE.Contains("CONST_SHAFT_SEAL") Then
            If VALUE = 0 Then
                EX_PRINT = "■  Felt       " & "□ Laby' Air Seal      " & "□  Mechanical       " & "□ No"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□  Felt       " & "■ Laby' Air Seal      " & "□  Mechanical       " & "□ No"
            ElseIf VALUE = 2 Then
                EX_PRINT = "□  Felt       " & "□ Laby' Air Seal      " & "■  Mechanical       " & "□ No"
            Else
                EX_PRINT = "□  Felt       " & "□ Laby' Air Seal      " & "□  Mechanical       " & "■ No"
            End If
        ElseIf VALUE_TYPE.Contains("POWER TRANS") Then
            If VALUE = 0 Then
                EX_PRINT = "■  V-Belt      " & "□  Motor Direct         " & "□ Coupling Direct"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□  V-Belt      " & "■  Motor Direct         " & "□ Coupling Direct"
            Else
                EX_PRINT = "□  V-Belt      " & "□  Motor Direct         " & "■ Coupling Direct"
            End If
        ElseIf VALUE_TYPE.Contains("CONST_INLET_TYPE") Then
            If VALUE = 0 Then
                EX_PRINT = "■ SINGLE SUCTION    " & "□ DOUBLE SUCTION"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ SINGLE SUCTION    " & "■ DOUBLE SUCTION"
            End If
        ElseIf VALUE_TYPE.Contains("CONST_COOLING_METHOD") Then
            If VALUE = 0 Then
                EX_PRINT = "■ Air            " & "□ Water"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ Air            " & "■ Water"
            End If
        ElseIf VALUE_TYPE.Contains("CONST_LUBRICANT_TYPE") Then
            If VALUE = 0 Then
                EX_PRINT = "   ■ Grease      " & "□ Oil     " & "□  No"
            ElseIf VALUE = 1 Then
                EX_PRINT = "   □ Grease      " & "■ Oil     " & "□  No"
            Else
                EX_PRINT = "   □ Grease      " & "□ Oil     " & "■  No"
            End If
        ElseIf VALUE_TYPE.Contains("CONST_LUBRICANT_TYPE") Then
            If VALUE = 0 Then
                EX_PRINT = "    ■  Felt       " & "□ Laby' Air Seal      " & "□  Mechanical       " & "□ No"
            ElseIf VALUE = 1 Then
                EX_PRINT = "    □  Felt       " & "■ Laby' Air Seal      " & "□  Mechanical       " & "□ No"
            ElseIf VALUE = 2 Then
                EX_PRINT = "    □  Felt       " & "□ Laby' Air Seal      " & "■  Mechanical       " & "□ No"
            Else
                EX_PRINT = "    □  Felt       " & "□ Laby' Air Seal      " & "□  Mechanical       " & "■ No"
            End If
        ElseIf VALUE_TYPE.Contains("ACCESSORY_VIVRATION_TYPE") Then
            If VALUE = 0 Then
                EX_PRINT = "■ Rubber     " & "□ Spring mount      " & "□ Hanger Spring"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ Rubber     " & "■ Spring mount      " & "□ Hanger Spring"
            ElseIf VALUE = 2 Then
                EX_PRINT = "□ Rubber     " & "□ Spring mount      " & "■ Hanger Spring"
            Else
                ' Here Else leaves every box empty, so an index of 3 or more, or a negative one,
                ' prints the group with nothing marked.
                EX_PRINT = "□ Rubber     " & "□ Spring mount      " & "□ Hanger Spring"
            End If
        ElseIf VALUE_TYPE.Contains("ACCESSORY_VIVRATION_BASE_YESNO") Then
            If VALUE = 0 Then
                EX_PRINT = "■ No          " & "□ Yes"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□  No         " & "■ Yes "
            Else
                EX_PRINT = "□  No         " & "□ Yes "
            End If
        ElseIf VALUE_TYPE.Contains("INLET_OUTLET") Then
            If VALUE = 0 Then
                EX_PRINT = "■ No  " & "□ In  " & "□ Out"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ No  " & "■ In  " & "□ Out"
            ElseIf VALUE = 2 Then
                EX_PRINT = "□ No  " & "□ In  " & "■ Out"
            End If
        ElseIf VALUE_TYPE.Contains("YES_NO") Then
            If VALUE = 0 Then
                EX_PRINT = "■ No     " & "□  Yes"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ No     " & "■  Yes"
            End If
        ElseIf VALUE_TYPE.Contains("ACCESSORY_JOINT_POSITION") Then
            If VALUE = 0 Then
                EX_PRINT = "■ No  " & "□ In  " & "□ Out"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ No  " & "■ In  " & "□ Out"
            Else
                EX_PRINT = "□ No  " & "□ In  " & "■ Out"
            End If
        ElseIf VALUE_TYPE.Contains("ACCESSORY_JOINT_TYPE") Then
            If VALUE = 0 Then
                EX_PRINT = "■ Flexble  " & "□ Expansion    " & "□ Canvas"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ Flexble  " & "■ Expansion    " & "□ Canvas"
            ElseIf VALUE = 2 Then
                EX_PRINT = "□ Flexble  " & "□ Expansion    " & "■ Canvas"
            Else
                EX_PRINT = "□ Flexble  " & "□ Expansion    " & "□ Canvas"
            End If
        ElseIf VALUE_TYPE.Contains("ACCESSORY_DAMPER_INLET_TYPE") Then
            If VALUE = 0 Then
                EX_PRINT = "■ Butter Fly   " & "□ Louver    " & "□ BackDraft     " & "□ Vane  "
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ Butter Fly   " & "■ Louver    " & "□ BackDraft     " & "□ Vane  "
            ElseIf VALUE = 2 Then
                EX_PRINT = "□ Butter Fly   " & "□ Louver    " & "■ BackDraft     " & "□ Vane  "
            ElseIf VALUE = 3 Then
                EX_PRINT = "□ Butter Fly   " & "□ Louver    " & "□ BackDraft     " & "■ Vane  "
            Else
                EX_PRINT = "□ Butter Fly   " & "□ Louver    " & "□ BackDraft     " & "□ Vane  "
            End If
        ElseIf VALUE_TYPE.Contains("ACCESSORY_DAMPER_OUTLET_TYPE") Then
            If VALUE = 0 Then
                EX_PRINT = "■ Buter Fly   " & "□ Louver    " & "□ BackDraft"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ Buter Fly   " & "■ Louver    " & "□ BackDraft"
            ElseIf VALUE = 2 Then
                EX_PRINT = "□ Buter Fly   " & "□ Louver    " & "■ BackDraft"
            Else
                EX_PRINT = "□ Buter Fly   " & "□ Louver    " & "□ BackDraft"
            End If
        ElseIf VALUE_TYPE.Contains("MOTOR_LOCATION") Then
            If VALUE = 0 Then
                EX_PRINT = "  ■ OUT      " & "□  IN"
            ElseIf VALUE = 1 Then
                EX_PRINT = "  □ OUT      " & "■  IN"
            End If
        ElseIf VALUE_TYPE.Contains("MOTOR_STARTING") Then
            If VALUE = 0 Then
                EX_PRINT = "■ Direct      " & "□  Y-△"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ Direct      " & "■  Y-△"
            End If
        ElseIf VALUE_TYPE.Contains("CONST_CASING_SPLIT") Then
            If VALUE = 0 Then
                EX_PRINT = "■ No          " & "□ Horizontal        " & "□ Vertical"
            ElseIf VALUE = 1 Then
                EX_PRINT = "□ No          " & "■ Horizontal        " & "□ Vertical"
            Else
                EX_PRINT = "□ No          " & "□ Horizontal        " & "■ Vertical"
            End If
        End If
        Exit Function

    End Function


    ''' <summary>
    ''' Maps a label to the text shown for it. The label is uppercased and its spaces removed, so
    ''' "Impeller Diameter" becomes "IMPELLERDIAMETER", and the first branch whose English or Korean
    ''' key it contains picks a field of _MAIN_FORM_TABLE_T_REC. A label that matches nothing
    ''' returns an empty string.
    ''' </summary>
    Public Function GET_ADD_DATA_STR(ByVal ADD_DATA As String) As String
        GET_ADD_DATA_STR = ""
        ADD_DATA = UCase(ADD_DATA).Replace(" ", "")
        If ADD_DATA.Contains("검색결과") Then
            GET_ADD_DATA_STR = "검색완료"

        ElseIf ADD_DATA.Contains("IMPELLERDIAMETER") Or ADD_DATA.Contains("날개경") Then
            GET_ADD_DATA_STR = _MAIN_FORM_TABLE_T_REC.CONST_IMPPELLER_DIA

        ElseIf ADD_DATA.Contains("INLETDIMENSION") Or ADD_DATA.Contains("입구") Then
            GET_ADD_DATA_STR = _MAIN_FORM_TABLE_T_REC.CONST_SIZE_INLET

        ElseIf ADD_DATA.Contains("OUTLETDIMENSION") Or ADD_DATA.Contains("출구") Then
            GET_ADD_DATA_STR = _MAIN_FORM_TABLE_T_REC.CONST_SIZE_OUTLET

        ElseIf ADD_DATA.Contains("BEARING") Or ADD_DATA.Contains("베아링") Or ADD_DATA.Contains("베어링") Then
            ' Bearing text joins the two power-side bearing fields with " / ".
            GET_ADD_DATA_STR = _MAIN_FORM_TABLE_T_REC.CONST_BEARING_POWER_SIDE & " / " & _MAIN_FORM_TABLE_T_REC.CONST_BEARING_POWER_SIDE_UN
        ElseIf ADD_DATA.Contains("ROTORTYPE") Then
            GET_ADD_DATA_STR = _MAIN_FORM_TABLE_T_REC.MOTOR_ROTOR_TYPE
        ElseIf ADD_DATA.Contains("STARTINGCURRENT") Then
            ' STARTINGCURRENT is tested before the shorter STARTING, which it contains; in the
            ' other order starting-current labels would get the starting-method checkbox text.
            GET_ADD_DATA_STR = _MAIN_FORM_TABLE_T_REC.MOTOR_STARTING_CURRENT
        ElseIf ADD_DATA.Contains("STARTING") Then
            ' The starting method is shown as the MOTOR_STARTING checkbox line that EX_PRINT
            ' builds from the stored index.
            GET_ADD_DATA_STR = EX_PRINT("MOTOR_STARTING", _MAIN_FORM_TABLE_T_REC.MOTOR_STARTING)
        End If
    End Function

End Module
