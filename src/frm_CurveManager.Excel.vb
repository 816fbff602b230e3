' Exports the curve manager's records to a new, visible Excel worksheet through late-bound
' automation objects held in the form's fields. The click handler first runs the curve calculation
' and graph drawing. It then writes a summary table with one row per record and a detail table
' listing each record's curve points with their tolerance bands. Finally it pastes the printed
' graph image below the tables and titles the sheet. The record's kind, held in the enum, decides
' which identifier fills the summary's index column.
Imports SergeUtils
Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared as Object, so members such as Workbooks, ActiveSheet, Cells and Selection are bound
    ''' at run time; all three are set and used only by the export handler.
    ''' </summary>
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object
    ''' <summary>
    ''' Values overlap: AMCA and Q_PS are both 0, STD and Q_PT both 1, TEST and Q_H both 2, so a
    ''' stored value cannot tell which of the pair was meant.
    ''' </summary>
    Enum CURVE_TYPE___
        AMCA = 0
        STD = 1
        [TEST] = 2
        Q_PS = 0
        Q_PT = 1
        Q_H = 2
        Q_NT = 3
        Q_NS = 4
    End Enum
    ''' <summary>
    ''' Members take implicit values 0 through 6 in declared order.
    ''' </summary>
    Enum FAN_TYPE
        AIR_FOIL
        SIROCCO
        TURBO
        PLENUM
        TURBO_BLOWER
        DUCT_IN_LINE
        MIXED_BLOWER
    End Enum
    ''' <summary>
    ''' CURVE and CURVE_CMM are read with the same index during export, so CURVE_CMM needs at least
    ''' as many elements as CURVE or the detail loop raises an error and jumps to the handler.
    ''' </summary>
    Private Structure _CURVE_MANAGER_RECORD
        Dim CURVE_TYPE As CURVE_TYPE___
        Dim AMCA_NO As String
        Dim TEST_NO As String
        Dim FanType As String
        Dim FanModel As Double
        Dim Model_Size As Double
        Dim DIA As Double
        Dim X As Double
        Dim Y As Double
        Dim MODEL_NAME As String
        Dim RPM As Double
        Dim RPM_EDIT As Double
        Dim IMPELLER As Double
        Dim IMPELLER_EDIT As Double
        Dim DENSITY As Double
        Dim COLOR As String
        Dim CURVE() As 베지어스플라인정보
        Dim CURVE_CMM() As 베지어스플라인정보
        Dim aPen As System.Drawing.Pen
        Dim tPen As System.Drawing.Pen
        Dim Q0 As Double
    End Structure

    Private Sub BT_EXCELL_Click(sender As System.Object, e As System.EventArgs) Handles BT_EXCELL.Click

        ' Any run-time error, including one from Excel automation, skips the remaining steps;
        ' Excel stays open showing whatever was written so far.
        On Error GoTo PROC_ERR

        ExcelApp = DataBase_Control.START_EXCELL()

        ExcelApp.visible = True

        ExcelApp.Workbooks.Add()

        ' xlBook receives the Workbooks collection rather than the added workbook; cells are
        ' written to ActiveSheet, which is the new workbook's first sheet after Workbooks.Add.
        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet
        ' Both calls run before any cell is written; the export then reads the record fields and
        ' pbGraph_PRINT.BackgroundImage as these calls leave them.
        Call Curve_Calculation()
        Call DrawGraph_ALL(True)

        ' Row 1 is kept for the title written at the end and row 2 stays blank, so the summary
        ' header sits on row 3.
        Dim r_count As Integer = 3
        Dim i, n As Integer


        Call DataBase_Control.EXCELL_CELL_EDIT("A", r_count, "C-NO", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("B", r_count, "CURVE TYPE", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("C", r_count, "INDEX", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("D", r_count, "RPM", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("E", r_count, "변환RPM", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("F", r_count, "임펠러", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("G", r_count, "변환임펠러", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("H", r_count, "환산밀도", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("I", r_count, "Q0", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("J", r_count, "DIA", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("K", r_count, "X", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("L", r_count, "Y", ExcelApp, mysheet)
        r_count = r_count + 1

        ' Summary rows start at row 4, one per record; with three records they fill rows 4 to 6
        ' and r_count ends at 7. An empty array has upper bound -1, so the loop is skipped.
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            Call DataBase_Control.EXCELL_CELL_EDIT("A", r_count, (i + 1), ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("B", r_count, CURVE_TYPE___NAME(_CURVE_MANAGER_REC(i).CURVE_TYPE), ExcelApp, mysheet)

            ' AMCA writes AMCA_NO, STD writes MODEL_NAME, and every other value, including 2,
            ' writes TEST_NO.
            If _CURVE_MANAGER_REC(i).CURVE_TYPE = CURVE_TYPE___.AMCA Then
                ' The leading apostrophe makes Excel store the value as text, keeping leading
                ' zeros; the apostrophe itself is not shown in the cell.
                Call DataBase_Control.EXCELL_CELL_EDIT("C", r_count, "'" & _CURVE_MANAGER_REC(i).AMCA_NO, ExcelApp, mysheet)
            ElseIf _CURVE_MANAGER_REC(i).CURVE_TYPE = CURVE_TYPE___.STD Then
                Call DataBase_Control.EXCELL_CELL_EDIT("C", r_count, _CURVE_MANAGER_REC(i).MODEL_NAME, ExcelApp, mysheet)
            Else
                Call DataBase_Control.EXCELL_CELL_EDIT("C", r_count, _CURVE_MANAGER_REC(i).TEST_NO, ExcelApp, mysheet)
            End If

            Call DataBase_Control.EXCELL_CELL_EDIT("D", r_count, ((_CURVE_MANAGER_REC(i).RPM)), ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("E", r_count, ((_CURVE_MANAGER_REC(i).RPM_EDIT)), ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("F", r_count, ((_CURVE_MANAGER_REC(i).IMPELLER)), ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("G", r_count, ((_CURVE_MANAGER_REC(i).IMPELLER_EDIT)), ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("H", r_count, (_CURVE_MANAGER_REC(i).DENSITY), ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("I", r_count, (_CURVE_MANAGER_REC(i).Q0), ExcelApp, mysheet)


            Call DataBase_Control.EXCELL_CELL_EDIT("J", r_count, _CURVE_MANAGER_REC(i).DIA, ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("K", r_count, (_CURVE_MANAGER_REC(i).X), ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("L", r_count, (_CURVE_MANAGER_REC(i).Y), ExcelApp, mysheet)

            r_count = r_count + 1
        Next

        ' Two blank rows separate the tables; with three records the detail header lands on row 9
        ' and point data starts on row 10.
        r_count = r_count + 2
        Call DataBase_Control.EXCELL_CELL_EDIT("A", r_count, "C-NO", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("B", r_count, "NO", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("C", r_count, "Pt", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("D", r_count, "Pv", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("E", r_count, "Ps", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("F", r_count, "Q", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("G", r_count, "H", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("H", r_count, "ηt", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("I", r_count, "ηs", ExcelApp, mysheet)

        ' Columns J to Q come in flow/pressure pairs, matching element 0 and element 1 of each
        ' band array in CURVE_CMM.
        Call DataBase_Control.EXCELL_CELL_EDIT("J", r_count, "Ps Upper Q", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("K", r_count, "Ps Upper Ps", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("L", r_count, "Ps Down Q", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("M", r_count, "Ps Down Ps", ExcelApp, mysheet)

        Call DataBase_Control.EXCELL_CELL_EDIT("N", r_count, "Pt Upper Q", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("O", r_count, "Pt Upper Pt", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("P", r_count, "Pt Down Q", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("Q", r_count, "Pt Down Pt", ExcelApp, mysheet)

        Call DataBase_Control.EXCELL_CELL_EDIT("R", r_count, "ηt Tolerance", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("S", r_count, "ηs Tolerance", ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_EDIT("T", r_count, "H Tolerance", ExcelApp, mysheet)


        r_count = r_count + 1

        ' Each record gets one label row with its 1-based number and kind, then one row per curve
        ' point; a record with five points uses six rows.
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            Call DataBase_Control.EXCELL_CELL_EDIT("A", r_count, (i + 1), ExcelApp, mysheet)
            Call DataBase_Control.EXCELL_CELL_EDIT("B", r_count, CURVE_TYPE___NAME(_CURVE_MANAGER_REC(i).CURVE_TYPE), ExcelApp, mysheet)

            r_count = r_count + 1


            For n = 0 To _CURVE_MANAGER_REC(i).CURVE.GetUpperBound(0)

                Call DataBase_Control.EXCELL_CELL_EDIT("B", r_count, (n + 1), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("C", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).전압), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("D", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).동압), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("E", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).정압), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("F", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).풍량), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("G", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).축동력), ExcelApp, mysheet)

                Call DataBase_Control.EXCELL_CELL_EDIT("H", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).전압효율), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("I", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).정압효율), ExcelApp, mysheet)

                ' Element 0 goes under the Q headings and element 1 under the pressure headings,
                ' so each band array needs at least two elements.
                Call DataBase_Control.EXCELL_CELL_EDIT("J", r_count, (_CURVE_MANAGER_REC(i).CURVE_CMM(n).정압_TOLL_UPPER(0)), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("K", r_count, (_CURVE_MANAGER_REC(i).CURVE_CMM(n).정압_TOLL_UPPER(1)), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("L", r_count, (_CURVE_MANAGER_REC(i).CURVE_CMM(n).정압_TOLL_DOWN(0)), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("M", r_count, (_CURVE_MANAGER_REC(i).CURVE_CMM(n).정압_TOLL_DOWN(1)), ExcelApp, mysheet)

                Call DataBase_Control.EXCELL_CELL_EDIT("N", r_count, (_CURVE_MANAGER_REC(i).CURVE_CMM(n).전압_TOLL_UPPER(0)), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("O", r_count, (_CURVE_MANAGER_REC(i).CURVE_CMM(n).전압_TOLL_UPPER(1)), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("P", r_count, (_CURVE_MANAGER_REC(i).CURVE_CMM(n).전압_TOLL_DOWN(0)), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("Q", r_count, (_CURVE_MANAGER_REC(i).CURVE_CMM(n).전압_TOLL_DOWN(1)), ExcelApp, mysheet)

                ' Efficiency and H tolerances come from CURVE, unlike the pressure bands above,
                ' which come from CURVE_CMM.
                Call DataBase_Control.EXCELL_CELL_EDIT("R", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).전압효율_톨러런스), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("S", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).정압효율_톨러런스), ExcelApp, mysheet)
                Call DataBase_Control.EXCELL_CELL_EDIT("T", r_count, (_CURVE_MANAGER_REC(i).CURVE(n).축동력_톨러런스), ExcelApp, mysheet)
                r_count = r_count + 1
            Next
        Next

        ' AutoFit runs after every value is written so the widths fit the final contents.
        mysheet.Cells.EntireColumn.AutoFit()

        ' This cell sets where Paste places the picture: if the detail table ends with r_count at
        ' 20, the image's top-left corner sits at A22.
        mysheet.Range("A" & r_count + 2).Select()
        ' SetImage replaces the clipboard contents; a Nothing background image raises an error,
        ' sending control to PROC_ERR before anything is pasted.
        Clipboard.SetImage(pbGraph_PRINT.BackgroundImage)
        mysheet.Paste()

        ' After Paste the picture is the selection; unlocking the aspect ratio first lets
        ' ScaleWidth stretch only the width to 1.4 times, anchored at the top-left corner, while
        ' the height stays unchanged.
        ExcelApp.Selection.ShapeRange.LockAspectRatio = msoFalse
        ExcelApp.Selection.ShapeRange.ScaleWidth((1.4), msoFalse, msoScaleFromTopLeft)

        ' The title goes into A1, the row kept free when r_count started at 3.
        Call DataBase_Control.EXCELL_CELL_EDIT("A", 1, "커브변환데이타", ExcelApp, mysheet)
' On success execution falls through this label with Err.Number still 0, so no message appears;
' after an error the number and description are shown.
PROC_ERR:

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

End Class
