' Exports the current fan selection to an Excel data sheet: it copies a template workbook, fills a
' "데이타" sheet with design, construction, accessory, material, motor and remark fields, then fills
' a "곡선" sheet with header data, sound values and a pasted picture of the performance curve. Field
' values come from the shared record _MAIN_FORM_TABLE_T_REC and the chosen entry
' SearchData(SelectedModelIndex), and every cell write passes through EXCELL_CELL_EDIT with the
' same ExcelApp and mysheet objects. The AUTODWG flag switches between an interactive run that
' reports by message box and an unattended batch run. In a batch run the method records the
' outcome in _ESTIMATE_AUTO_SEARCH_REC, writes a status row to the database and closes the form.
Imports System.Data.OleDb

Partial Public Class frm_Fan_Perfomance_Curve
    Inherits System.Windows.Forms.Form

    Sub PRINT_EXCELL()

        ' Both the success path and any runtime error end at the PRINT_EXCELL_err label, so the
        ' code there must handle Err.Number = 0 as well as a real failure.
        On Error GoTo PRINT_EXCELL_err

        ' The wait cursor is reset at the label below, which is reached whether or not an error
        ' occurred.
        Me.Cursor = Cursors.WaitCursor



        ' Runs before any file or Excel work, so this call is made even when the export later
        ' fails.
        USER_LOGIN_HST("DATA SHEET 출력", "엑셀출력")


        ' NOW_DATE is a shared field; its yyyyMMdd text names both the dated work folder and the
        ' output file.
        NOW_DATE = Date.Now.ToString("yyyyMMdd")

        Dim i As Integer
        Dim DOC_NAME As String
        Dim bookOpened As Boolean = False

        ' CreateDirectory does nothing when the folder already exists, so repeated runs on the
        ' same day reuse the dated folder.
        FileIO.FileSystem.CreateDirectory(App_EXE_Path & "\WORK")
        FileIO.FileSystem.CreateDirectory(App_EXE_Path & "\WORK\" & NOW_DATE)

        DOC_NAME = "DATA_SHEET.XLS"
        OPEN_화일명칭 = App_EXE_Path & "\DOC\" & DOC_NAME



        ' Batch mode writes to a fixed per-estimate path,
        ' EST_NO-EST_REV_NO\EST_NO_LINE_NO_DATA_SHEET.XLS, and overwrites any earlier copy because
        ' the overwrite flag is True.
        If AUTODWG = True Then
            _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).RESULT = "데이타시트 작성완료 "
            SAVE_화일명칭 = App_Path_WORK_AUTO_DWG & "\" & _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).EST_NO & "-" & _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).EST_REV_NO & "\" & _
                                       _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).EST_NO & "_" & _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).LINE_NO & "_" & DOC_NAME


            FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭, True)
        Else

            ' Interactive mode picks the first unused number, so if DATA_SHEET20240101_0001.xls
            ' and _0002.xls already exist for that day the template is copied to _0003.xls;
            ' numbering runs from 0001 to 1001.
            For i = 0 To 1000
                SAVE_화일명칭 = App_EXE_Path & "\WORK\" & NOW_DATE & "\DATA_SHEET" & NOW_DATE & "_" & Format(i + 1, "0000") & ".xls"
                If FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists = False Then
                    FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭)
                    Exit For
                End If
            Next i

        End If

        ' The application object from START_EXCELL is kept in the shared ExcelApp field, which the
        ' error handler also uses to close the workbook.
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True

        ExcelApp.Workbooks.Open(SAVE_화일명칭)
        ' Set only after Open succeeds, so the error handler knows whether there is a workbook to
        ' close.
        bookOpened = True


        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet

        Dim blnOriginalSetting As Boolean
        ' The current DisplayAlerts setting is kept so it can be put back before the workbook is
        ' saved.
        blnOriginalSetting = ExcelApp.DisplayAlerts
        ExcelApp.DisplayAlerts = False

        ' Select changes the active sheet, so mysheet has to be read again afterwards; otherwise
        ' the writes below would land on whatever sheet opened first.
        ExcelApp.Sheets("데이타").Select()

        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet

        ' The same header routine runs again for the curve sheet, so both sheets share their
        ' heading cells.
        PRINT_EXCELL_HEAD(ExcelApp, mysheet)


        ' Coded fields are passed through EX_PRINT with a list name so the cell gets display text
        ' rather than the stored code, while plain text and numeric fields are written as they
        ' are.
        EXCELL_CELL_EDIT_VALUE("C", 9, EX_PRINT("DESIGN_OPER_PURPOSE", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_PURPOSE), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 10, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_TEMP, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 10, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_TEMP_OPERATION, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 11, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_REL_HUMIDYTY, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 11, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_SPEC_WEIGHT, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 13, EX_PRINT("DESIGN_OPER_INSTALL", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_INSTALL), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("L", 8, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_INPUT, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("P", 8, GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_UNIT), ExcelApp, mysheet)

        ' K9 to K11 all get the same total-pressure label, while L9 to L11 carry three separate
        ' pressure values and P9 to P11 repeat one unit text.
        EXCELL_CELL_EDIT("K", 9, EX_PRINT("DESIGN_OPER_AIR_TOT_PRESS", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("K", 10, EX_PRINT("DESIGN_OPER_AIR_TOT_PRESS", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("K", 11, EX_PRINT("DESIGN_OPER_AIR_TOT_PRESS", _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("L", 9, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_INPUT, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("L", 10, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_IN_INPUT, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("L", 11, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_SUM, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("P", 9, GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("P", 10, GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("P", 11, GET_UNIT_DISP(_MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), ExcelApp, mysheet)

        ' Operation mode and drive type are fixed texts on every sheet produced, not taken from
        ' the record.
        EXCELL_CELL_EDIT("C", 12, "■ CONTINOUS", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 12, "■ Motor Drive", ExcelApp, mysheet)

        ' The power-transmission code comes from the motor description text: "커플링" gives 2, "직결"
        ' gives 1, anything else 0. Because the coupling test comes first, a description
        ' containing both words yields 2.
        If _MAIN_FORM_TABLE_T_REC.FAN_MOTOR_DESC.Contains("커플링") = True Then
            EXCELL_CELL_EDIT("K", 12, EX_PRINT("POWER TRANS", 2), ExcelApp, mysheet)
        ElseIf _MAIN_FORM_TABLE_T_REC.FAN_MOTOR_DESC.Contains("직결") = True Then
            EXCELL_CELL_EDIT("K", 12, EX_PRINT("POWER TRANS", 1), ExcelApp, mysheet)
        Else
            EXCELL_CELL_EDIT("K", 12, EX_PRINT("POWER TRANS", 0), ExcelApp, mysheet)

        End If

        EXCELL_CELL_EDIT("C", 15, _MAIN_FORM_TABLE_T_REC.CONST_IMPPELLER_TYPE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 16, EX_PRINT("CONST_INLET_TYPE", _MAIN_FORM_TABLE_T_REC.CONST_INLET_TYPE), ExcelApp, mysheet)
        ' The model name comes from the selected search result, not from the main form record.
        EXCELL_CELL_EDIT("C", 17, SearchData(SelectedModelIndex).FAN_DEFINE_REC.MODEL_NAME, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("E", 18, _MAIN_FORM_TABLE_T_REC.CONST_IMPPELLER_DIA, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("E", 19, _MAIN_FORM_TABLE_T_REC.CONST_IMPPELLER_TIP_SPEED, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("E", 20, _MAIN_FORM_TABLE_T_REC.CONST_SIZE_INLET, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("E", 21, _MAIN_FORM_TABLE_T_REC.CONST_SIZE_OUTLET, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("K", 15, EX_PRINT("CONST_CASING_SPLIT", _MAIN_FORM_TABLE_T_REC.CONST_CASING_SPLIT), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("N", 16, _MAIN_FORM_TABLE_T_REC.CONST_BEARING_POWER_SIDE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("N", 17, _MAIN_FORM_TABLE_T_REC.CONST_BEARING_POWER_SIDE_UN, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("N", 18, EX_PRINT("CONST_COOLING_METHOD", _MAIN_FORM_TABLE_T_REC.CONST_COOLING_METHOD), ExcelApp, mysheet)

        ' With cooling method 0 the water-flow cell O19 is not written, so it keeps whatever the
        ' template holds.
        If _MAIN_FORM_TABLE_T_REC.CONST_COOLING_METHOD = 0 Then
        Else
            EXCELL_CELL_EDIT("O", 19, _MAIN_FORM_TABLE_T_REC.CONST_COOLING_WATER_LPM, ExcelApp, mysheet)
        End If
        EXCELL_CELL_EDIT("N", 20, EX_PRINT("CONST_LUBRICANT_TYPE", _MAIN_FORM_TABLE_T_REC.CONST_LUBRICANT_TYPE), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("K", 21, EX_PRINT("CONST_SHAFT_SEAL", _MAIN_FORM_TABLE_T_REC.CONST_SHAFT_SEAL), ExcelApp, mysheet)


        ' Rows 24 and 25 act as a pair of tick boxes: a nonzero flag fills the Yes mark and
        ' empties the No mark, and zero does the opposite.
        If _MAIN_FORM_TABLE_T_REC.ACCESSORY_VIVRATION_YESNO <> 0 Then
            EXCELL_CELL_EDIT("C", 24, "□  No", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("C", 25, "■ Yes", ExcelApp, mysheet)
        Else
            EXCELL_CELL_EDIT("C", 24, "■  No", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("C", 25, "□ Yes", ExcelApp, mysheet)
        End If


        If _MAIN_FORM_TABLE_T_REC.ACCESSORY_VIVRATION_YESNO <> 0 Then
            EXCELL_CELL_EDIT("E", 24, EX_PRINT("ACCESSORY_VIVRATION_TYPE", _MAIN_FORM_TABLE_T_REC.ACCESSORY_VIVRATION_TYPE), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("E", 25, EX_PRINT("ACCESSORY_VIVRATION_BASE_YESNO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_VIVRATION_BASE_YESNO), ExcelApp, mysheet)
        Else
            ' When the parent option is off, -1 is passed instead of the stored type, so the cell
            ' shows EX_PRINT's result for -1 rather than a leftover type value. The joint and
            ' damper blocks below follow the same rule.
            EXCELL_CELL_EDIT("E", 24, EX_PRINT("ACCESSORY_VIVRATION_TYPE", -1), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("E", 25, EX_PRINT("ACCESSORY_VIVRATION_BASE_YESNO", -1), ExcelApp, mysheet)
        End If

        EXCELL_CELL_EDIT("C", 26, EX_PRINT("INLET_OUTLET", _MAIN_FORM_TABLE_T_REC.ACCESSORY_SILENCER), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 26, EX_PRINT("INLET_OUTLET", _MAIN_FORM_TABLE_T_REC.ACCESSORY_BIRD_SCREEN), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 27, EX_PRINT("INLET_OUTLET", _MAIN_FORM_TABLE_T_REC.ACCESSORY_FILTER), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 27, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_ACCESS_DOOR), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 28, EX_PRINT("ACCESSORY_JOINT_POSITION", _MAIN_FORM_TABLE_T_REC.ACCESSORY_JOINT_POSITION), ExcelApp, mysheet)

        If _MAIN_FORM_TABLE_T_REC.ACCESSORY_JOINT_POSITION = 0 Then
            EXCELL_CELL_EDIT("E", 28, EX_PRINT("ACCESSORY_JOINT_TYPE", -1), ExcelApp, mysheet)
        Else
            EXCELL_CELL_EDIT("E", 28, EX_PRINT("ACCESSORY_JOINT_TYPE", _MAIN_FORM_TABLE_T_REC.ACCESSORY_JOINT_TYPE), ExcelApp, mysheet)
        End If

        EXCELL_CELL_EDIT("C", 29, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_DAMPER_INLET_YESNO), ExcelApp, mysheet)

        If _MAIN_FORM_TABLE_T_REC.ACCESSORY_DAMPER_INLET_YESNO = 0 Then
            EXCELL_CELL_EDIT("E", 29, EX_PRINT("ACCESSORY_DAMPER_INLET_TYPE", -1), ExcelApp, mysheet)
        Else
            EXCELL_CELL_EDIT("E", 29, EX_PRINT("ACCESSORY_DAMPER_INLET_TYPE", _MAIN_FORM_TABLE_T_REC.ACCESSORY_DAMPER_INLET_TYPE), ExcelApp, mysheet)
        End If

        EXCELL_CELL_EDIT("C", 30, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_DAMPER_OUTLET_YESNO), ExcelApp, mysheet)

        If _MAIN_FORM_TABLE_T_REC.ACCESSORY_DAMPER_OUTLET_YESNO = 0 Then
            EXCELL_CELL_EDIT("E", 30, EX_PRINT("ACCESSORY_DAMPER_OUTLET_TYPE", -1), ExcelApp, mysheet)
        Else
            EXCELL_CELL_EDIT("E", 30, EX_PRINT("ACCESSORY_DAMPER_OUTLET_TYPE", _MAIN_FORM_TABLE_T_REC.ACCESSORY_DAMPER_OUTLET_TYPE), ExcelApp, mysheet)
        End If


        EXCELL_CELL_EDIT("C", 31, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_DISCONNECTION_YESNO), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 31, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_COUNTER_FLANGE_YESNO), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 32, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_LOCAL_OPERATING_YESNO), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 32, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_FAN_CASING_DRAIN_YESNO), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 33, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 33, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_SPARE_PART_YESNO), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 34, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_LOUVER_YESNO), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 34, EX_PRINT("YES_NO", _MAIN_FORM_TABLE_T_REC.ACCESSORY_BELTCOVER_YESNO), ExcelApp, mysheet)

        EXCELL_CELL_EDIT("K", 24, _MAIN_FORM_TABLE_T_REC.MATERIAL_CASING, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 24, _MAIN_FORM_TABLE_T_REC.MATERIAL_IMPELLER, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("K", 25, _MAIN_FORM_TABLE_T_REC.MATERIAL_BOSS, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 25, _MAIN_FORM_TABLE_T_REC.MATERIAL_SHAFT, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("K", 26, _MAIN_FORM_TABLE_T_REC.MATERIAL_DAMPER, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 26, _MAIN_FORM_TABLE_T_REC.MATERIAL_JOINT, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("K", 27, _MAIN_FORM_TABLE_T_REC.MATERIAL_FANBASE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 27, _MAIN_FORM_TABLE_T_REC.MATERIAL_ISOLATOR_BASE, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("K", 29, _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_FAN, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 29, _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_ETC, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("K", 30, _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_DRIVER, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 30, _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_TOTAL, ExcelApp, mysheet)


        ' Each coating thickness gets a " ㎛" suffix, so a primer value of 80 is written as "80 ㎛".
        EXCELL_CELL_EDIT("I", 33, _MAIN_FORM_TABLE_T_REC.PAINTING_PRIMER & " ㎛", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("K", 33, _MAIN_FORM_TABLE_T_REC.PAINTING_PRIMER_1ST & " ㎛", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("M", 33, _MAIN_FORM_TABLE_T_REC.PAINTING_PRIMER_2ND & " ㎛", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 33, _MAIN_FORM_TABLE_T_REC.PAINTING_PRIMER_FINAL & " ㎛", ExcelApp, mysheet)

        EXCELL_CELL_EDIT("I", 34, "Painting Type", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("K", 34, _MAIN_FORM_TABLE_T_REC.PAINTING_TYPE, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 36, _MAIN_FORM_TABLE_T_REC.MOTOR_KW & " kW", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("F", 36, _MAIN_FORM_TABLE_T_REC.MOTOR_POLE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 36, _MAIN_FORM_TABLE_T_REC.MOTOR_PHASE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("J", 36, _MAIN_FORM_TABLE_T_REC.MOTOR_FREQUENCY, ExcelApp, mysheet)

        ' Val turns text into a number, and non-numeric text counts as 0. For example, 380 and 440
        ' give "380 / 440", 380 with an empty second voltage gives "380", and two empty values
        ' clear L36.
        If Val(_MAIN_FORM_TABLE_T_REC.MOTOR_VOLT) = 0 And Val(_MAIN_FORM_TABLE_T_REC.MOTOR_VOLT1) = 0 Then
            EXCELL_CELL_EDIT("L", 36, "", ExcelApp, mysheet)
        ElseIf Val(_MAIN_FORM_TABLE_T_REC.MOTOR_VOLT) > 0 And Val(_MAIN_FORM_TABLE_T_REC.MOTOR_VOLT1) > 0 Then
            EXCELL_CELL_EDIT("L", 36, _MAIN_FORM_TABLE_T_REC.MOTOR_VOLT & " / " & _MAIN_FORM_TABLE_T_REC.MOTOR_VOLT1, ExcelApp, mysheet)
        ElseIf Val(_MAIN_FORM_TABLE_T_REC.MOTOR_VOLT) > 0 Then
            EXCELL_CELL_EDIT("L", 36, _MAIN_FORM_TABLE_T_REC.MOTOR_VOLT, ExcelApp, mysheet)
        ElseIf Val(_MAIN_FORM_TABLE_T_REC.MOTOR_VOLT1) > 0 Then
            EXCELL_CELL_EDIT("L", 36, _MAIN_FORM_TABLE_T_REC.MOTOR_VOLT1, ExcelApp, mysheet)
        End If

        EXCELL_CELL_EDIT("O", 36, EX_PRINT("MOTOR_LOCATION", _MAIN_FORM_TABLE_T_REC.MOTOR_LOCATION), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 37, _MAIN_FORM_TABLE_T_REC.MOTOR_ENCLOSURE_COOLING, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("G", 37, _MAIN_FORM_TABLE_T_REC.MOTOR_PROTECTION_GRADE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("J", 37, _MAIN_FORM_TABLE_T_REC.MOTOR_SERVICE_FACTOR, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("L", 37, EX_PRINT("MOTOR_STARTING", _MAIN_FORM_TABLE_T_REC.MOTOR_STARTING), ExcelApp, mysheet)
        EXCELL_CELL_EDIT("O", 37, _MAIN_FORM_TABLE_T_REC.MOTOR_ROTOR_TYPE, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 38, _MAIN_FORM_TABLE_T_REC.MOTOR_AMBIENT_TEMP & " ℃", ExcelApp, mysheet)
        EXCELL_CELL_EDIT("F", 38, _MAIN_FORM_TABLE_T_REC.MOTOR_ALTITUDE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("J", 38, _MAIN_FORM_TABLE_T_REC.MOTOR_AREA_CLASS, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("N", 38, _MAIN_FORM_TABLE_T_REC.MOTOR_STARTING_CURRENT & " time", ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 39, _MAIN_FORM_TABLE_T_REC.MOTOR_MANUFACTURE, ExcelApp, mysheet)

        ' The cold and hot figures are combined into one cell with the labels kept even when a
        ' side is empty: cold "3" with hot empty gives "3 COLD /    HOT", and both empty gives "
        ' COLD /   HOT".
        If Not (_MAIN_FORM_TABLE_T_REC.MOTOR_PERMI_COLD = "") And Not (_MAIN_FORM_TABLE_T_REC.MOTOR_PERMI_HOT = "") Then
            EXCELL_CELL_EDIT("J", 39, _MAIN_FORM_TABLE_T_REC.MOTOR_PERMI_COLD & " COLD / " & _MAIN_FORM_TABLE_T_REC.MOTOR_PERMI_HOT & " HOT", ExcelApp, mysheet)
        ElseIf Not (_MAIN_FORM_TABLE_T_REC.MOTOR_PERMI_COLD = "") Then
            EXCELL_CELL_EDIT("J", 39, _MAIN_FORM_TABLE_T_REC.MOTOR_PERMI_COLD & " COLD /    HOT", ExcelApp, mysheet)
        ElseIf Not (_MAIN_FORM_TABLE_T_REC.MOTOR_PERMI_HOT = "") Then
            EXCELL_CELL_EDIT("J", 39, " COLD / " & _MAIN_FORM_TABLE_T_REC.MOTOR_PERMI_HOT & " HOT", ExcelApp, mysheet)
        Else
            EXCELL_CELL_EDIT("J", 39, " COLD /   HOT", ExcelApp, mysheet)
        End If

        EXCELL_CELL_EDIT("N", 39, _MAIN_FORM_TABLE_T_REC.MOTOR_PAINT, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("C", 40, _MAIN_FORM_TABLE_T_REC.MOTOR_EFFICIENCY_GRADE, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 40, _MAIN_FORM_TABLE_T_REC.MOTOR_APPLICATION_STD, ExcelApp, mysheet)

        Dim REMARK_STRING As String
        Dim REMARK As String()
        REMARK_STRING = ""
        ' A non-empty second remark part switches to split output, with part 0 going to B41 and
        ' part 1 to I41. Otherwise the whole PRJ_REMARK goes to B41 and the parts are ignored.
        If _MAIN_FORM_TABLE_T_REC.PRJ_REMARK_SEPERATE(1) <> "" Then
            ' The text is split on CR and any leftover CR or LF is stripped from each piece. The
            ' pieces are then joined with LF alone, which is Excel's line break inside a cell, so
            ' "A" & vbCrLf & "B" becomes "A" & vbLf & "B".
            REMARK = _MAIN_FORM_TABLE_T_REC.PRJ_REMARK_SEPERATE(0).Split(Chr(13))

            For i = 0 To REMARK.GetUpperBound(0)
                REMARK(i) = LTrim(REMARK(i))
                REMARK(i) = REMARK(i).Replace(vbCr, "")
                REMARK(i) = REMARK(i).Replace(vbLf, "")

                ' No separator is added while the result is still empty, so the first piece never
                ' starts with a line break.
                If Not (REMARK_STRING = "") Then
                    REMARK_STRING = REMARK_STRING & vbLf
                End If
                REMARK_STRING = REMARK_STRING & REMARK(i)
            Next i
            EXCELL_CELL_EDIT("B", 41, REMARK_STRING, ExcelApp, mysheet)
            REMARK_STRING = ""
            REMARK = _MAIN_FORM_TABLE_T_REC.PRJ_REMARK_SEPERATE(1).Split(Chr(13))

            For i = 0 To REMARK.GetUpperBound(0)
                REMARK(i) = LTrim(REMARK(i))
                REMARK(i) = REMARK(i).Replace(vbCr, "")
                REMARK(i) = REMARK(i).Replace(vbLf, "")

                If Not (REMARK_STRING = "") Then
                    REMARK_STRING = REMARK_STRING & vbLf
                End If
                REMARK_STRING = REMARK_STRING & REMARK(i)
            Next i

            EXCELL_CELL_EDIT("I", 41, REMARK_STRING, ExcelApp, mysheet)

        Else
            EXCELL_CELL_EDIT("B", 41, _MAIN_FORM_TABLE_T_REC.PRJ_REMARK, ExcelApp, mysheet)
        End If


        ' After switching to the curve sheet, mysheet is read again so the header and sound cells
        ' are written to this sheet.
        ExcelApp.Sheets("곡선").Select()

        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet

        PRINT_EXCELL_HEAD(ExcelApp, mysheet)

        ' Only the curve sheet gets the design-point header block in addition to the common
        ' header.
        PRINT_EXCELL_HEAD_DESIGN(ExcelApp, mysheet)

        Dim pageBreakCreate As Boolean

        pageBreakCreate = True


        ' Sound values are written only when the LWA array exists and its first element is
        ' positive. A missing array or LWA(0) <= 0 leaves pageBreakCreate True, and then rows 14
        ' and 15 are blanked.
        If SearchData(SelectedModelIndex).LWA Is Nothing = False Then


            If SearchData(SelectedModelIndex).LWA(0) > 0 Then
                pageBreakCreate = False
            Else
                pageBreakCreate = True
            End If

        End If

        If pageBreakCreate = True Then

            EXCELL_CELL_EDIT("E", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("F", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("G", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("H", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("I", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("J", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("K", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("L", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("M", 14, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("O", 14, "", ExcelApp, mysheet)

            EXCELL_CELL_EDIT("E", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("F", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("G", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("H", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("I", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("J", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("K", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("L", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("M", 15, "", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("O", 15, "", ExcelApp, mysheet)
        Else

            ' Column N is skipped: LWA(0) to LWA(8) go to E through M and LWA(9) goes to O, so LWA
            ' must hold at least ten elements on this branch.
            EXCELL_CELL_EDIT("E", 14, SearchData(SelectedModelIndex).LWA(0), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("F", 14, SearchData(SelectedModelIndex).LWA(1), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("G", 14, SearchData(SelectedModelIndex).LWA(2), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("H", 14, SearchData(SelectedModelIndex).LWA(3), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("I", 14, SearchData(SelectedModelIndex).LWA(4), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("J", 14, SearchData(SelectedModelIndex).LWA(5), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("K", 14, SearchData(SelectedModelIndex).LWA(6), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("L", 14, SearchData(SelectedModelIndex).LWA(7), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("M", 14, SearchData(SelectedModelIndex).LWA(8), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("O", 14, SearchData(SelectedModelIndex).LWA(9), ExcelApp, mysheet)

            ' Row 15 repeats row 14 plus 3, so an LWA(0) of 85 puts 85 in E14 and 88 in E15.
            EXCELL_CELL_EDIT("E", 15, SearchData(SelectedModelIndex).LWA(0) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("F", 15, SearchData(SelectedModelIndex).LWA(1) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("G", 15, SearchData(SelectedModelIndex).LWA(2) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("H", 15, SearchData(SelectedModelIndex).LWA(3) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("I", 15, SearchData(SelectedModelIndex).LWA(4) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("J", 15, SearchData(SelectedModelIndex).LWA(5) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("K", 15, SearchData(SelectedModelIndex).LWA(6) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("L", 15, SearchData(SelectedModelIndex).LWA(7) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("M", 15, SearchData(SelectedModelIndex).LWA(8) + 3, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("O", 15, SearchData(SelectedModelIndex).LWA(9) + 3, ExcelApp, mysheet)
        End If

        ' Drawing_Curve renders the chart into pbGraph_PRINT; the picture box is hidden because
        ' only its BackgroundImage is needed for the paste.
        Drawing_Curve(False, True)
        pbGraph_PRINT.Visible = False

        ' The selected cell sets where Paste puts the picture, so A19 becomes the top-left corner
        ' of the chart.
        mysheet.Range("A19").Select()

        ' The picture moves through the system clipboard, so anything the user had copied is
        ' replaced.
        Clipboard.SetImage(pbGraph_PRINT.BackgroundImage)
        mysheet.Paste()

        ' After Paste the new picture is the selection. Aspect locking is turned off so the width
        ' and height can be scaled separately, to 87% and 75% of the pasted size.
        ExcelApp.Selection.ShapeRange.LockAspectRatio = msoFalse

        ExcelApp.Selection.ShapeRange.ScaleWidth(0.87, msoFalse, msoScaleFromTopLeft)
        ExcelApp.Selection.ShapeRange.ScaleHeight(0.75, msoFalse, msoScaleFromTopLeft)

        ' The picture is moved 2 points down and 3 points right from the A19 corner.
        ExcelApp.Selection.ShapeRange.IncrementTop(2)
        ExcelApp.Selection.ShapeRange.IncrementLeft(3)


        ' Selecting C3 moves the selection off the picture, so the workbook is saved with an
        ' ordinary cell selected.
        mysheet.Range("C3").Select()


        ExcelApp.DisplayAlerts = blnOriginalSetting


        ' Save writes to SAVE_화일명칭, because that is the copy that was opened above.
        ExcelApp.ActiveWorkbook.Save()

        If AUTODWG = True Then

            ' This success text has no trailing space, so it never matches the failure text tested
            ' before the database update, and a completed batch run is recorded as 2.
            _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).RESULT = "데이타시트작성완료"

            ' In batch mode the Excel window and this form are closed here, with no message box.
            ExcelApp.ActiveWindow.Close()
            Close()
        Else
            MY_MSG_BOX("출력이 완료되었습니다.")
        End If


PRINT_EXCELL_err:

        Me.Cursor = Cursors.Default

        ' Err.Number is 0 when execution arrived here by falling through from a successful run, so
        ' nothing is reported in that case.
        If Err.Number <> 0 Then

            If AUTODWG = True Then
                ' The trailing space is part of the failure text, and the AUTO_SHEET choice below
                ' compares against it exactly.
                _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).RESULT = "데이타시트 작성실패 "
                If bookOpened = True Then
                    ' The workbook is closed without saving, discarding any partly filled sheets;
                    ' it is skipped when Open never succeeded.
                    ExcelApp.ActiveWorkbook.Close(False)
                End If
            Else

                ' Error 1004 gets its own message telling the user to release Excel's restricted
                ' view, and then the template file in the DOC folder is opened through the shell,
                ' not the copied output file.
                If Err.Number = 1004 Then
                    MY_MSG_BOX("[에러내용]:[" & Err.Description & "]" & vbCrLf & "엑셀이 제한된 보기를 해제하셔야합니다.")

                    Process.Start(OPEN_화일명칭)
                Else
                    MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
                End If
            End If
        End If

        ' Runs for batch mode on both success and failure, so the estimate row always records a
        ' result: AUTO_SHEET 3 when RESULT holds the failure text, otherwise 2, with today's date
        ' in U_DATE.
        If AUTODWG = True Then
            Dim SQL As String
            Dim SqlCom As OleDbCommand

            SQL = " UPDATE " & TABLE_SALE_ESTIMATE_AUTO_T & " SET "
            UPDATE_MAKE(SQL, "U_DATE", Date.Now.ToString("yyyyMMdd"), False)
            If _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).RESULT = "데이타시트 작성실패 " Then
                UPDATE_MAKE(SQL, "AUTO_SHEET", 3, True)
            Else
                UPDATE_MAKE(SQL, "AUTO_SHEET", 2, True)
            End If
            ' PRJ_NO is bound as a positional parameter, and a Nothing project number is sent as
            ' an empty string. Every row with that PRJ_NO is updated.
            SQL = SQL & " WHERE PRJ_NO = ?  "

            SqlCom = New OleDbCommand(SQL, PJ_Cconnection)
            SqlCom.Parameters.AddWithValue("@PRJ_NO", If(_ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC).PRJ_NO, ""))
            SqlCom.ExecuteNonQuery()

            ' Closing the form here also covers failed batch runs, which never reach the Close
            ' call in the success branch.
            Close()
        End If


    End Sub

End Class
