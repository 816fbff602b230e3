' Shows manager schedules on a calendar control and in a grid. Load builds the calendar in the
' split container's left panel, wires its events and fills the job type and author combo boxes.
' The refresh paths (month or year change, the refresh button, an author or job type change) clear
' the calendar's schedules and call DataGridView_DISP. DataGridView_DISP queries the schedule
' table with positional OleDb parameters, binds the result to the grid and writes each row onto
' every day from its start date to its end date. Double-clicking a grid row or a day opens the
' input form, and the view reloads when that form reports changed data.
Imports System

Public Class frm_ScheduleManager
    Dim MyCalendar As SkyCalendar_NS.SkyCalendar

    Public FORE_COLOR As System.Drawing.Color
    Public LABEL_WEEK(5) As Label

    Private Sub frmMonthCalendar_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim 라인수 As Integer = 8
        SplitContainer1.SplitterDistance = 1060
        ' The height argument is 라인수 * 100, so the 8 lines give 800, and 라인수 is also passed on its
        ' own.
        MyCalendar = New SkyCalendar_NS.SkyCalendar(SplitContainer1.Panel1, 2, 30, 1050, 라인수 * 100, 라인수, 35)
        ' Year range runs from 2007 to five years past the current year.
        MyCalendar.MIN_MAXYEAR(2007, Now.Year + 5)
        AddHandler MyCalendar.Day_Click, AddressOf Day_Click
        AddHandler MyCalendar.Day_COMMENT_Click, AddressOf Day_COMMENT_Click
        AddHandler MyCalendar.Day_DoubleClick, AddressOf Day_DoubleClick
        AddHandler MyCalendar.MonthYearClick, AddressOf MonthYearClick
        AddHandler MyCalendar.Schedule_Click, AddressOf Schedule_Click
        ' A year change uses the same handler as a month or year click, so both reload the view.
        AddHandler MyCalendar.YEARCHANGE, AddressOf MonthYearClick
        LOAD_COMBO_BOX(JOB_GUBUN, "_변수_정의", "_업무구분", True)
        ' FORM_LOADING becomes True only after JOB_GUBUN is filled, so selection changes raised by
        ' that fill return early in JOB_GUBUN_SelectedIndexChanged.
        FORM_LOADING = True
        LOAD_COMBO_BOX_TABLE(CB작성자, TABLE_SYSTEM_USER_T, "USER_NAME", True)
        CB작성자.Text = USER_REC.USER_NAME
    End Sub

    Private Sub Schedule_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub MonthYearClick(sender As System.Object, e As System.EventArgs)
        SCHEDULE_DATA()
    End Sub

    ''' <summary>
    ''' A day click lists only the schedules that start on the clicked day (GUBUN 1).
    ''' </summary>
    Private Sub Day_Click(sender As System.Object, e As System.EventArgs)
        FORM_LOADING = False
        DataGridView_DISP(1)
        FORM_LOADING = True
    End Sub

    Private Sub Day_COMMENT_Click(sender As System.Object, e As System.EventArgs)
        FORM_LOADING = False
        DataGridView_DISP(1)
        FORM_LOADING = True
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        FORM_LOADING = False
        DataGridView_DISP(0)
        FORM_LOADING = True
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles BT_REFRESH.Click
        SCHEDULE_DATA(True)
    End Sub

    Private Sub CB작성자_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB작성자.SelectedIndexChanged
        SCHEDULE_DATA(True)
    End Sub

    ''' <summary>
    ''' Clears the calendar first, so entries from the previous month or filter do not stay on
    ''' screen.
    ''' </summary>
    Sub SCHEDULE_DATA(Optional ByVal 재생성 As Boolean = False)

        MyCalendar.DATA_Schedule_Clear()

        FORM_LOADING = False
        DataGridView_DISP(0)
        FORM_LOADING = True
    End Sub

    ''' <summary>
    ''' GUBUN 0 selects schedules whose start or end date falls in the calendar's Back_First_Date to
    ''' Back_Last_Date range. Any other value selects schedules whose S_DATE equals the clicked day.
    ''' The author and job type filters are then appended with AND.
    ''' </summary>
    Sub DataGridView_DISP(Optional ByVal GUBUN As Integer = 0)
        Dim BACK_FIRST_DATE As String = MyCalendar.Back_First_Date
        Dim BACK_LAST_DATE As String = MyCalendar.Back_Last_Date

        Dim SQL_Statement As String
        Dim 조건값 As New List(Of String)
        If GUBUN = 0 Then
            SQL_Statement = "SELECT * FROM " & TABLE_MANAGER_SCHEDULE_T

            ' The OR is wrapped in parentheses, so filters appended later with AND apply to both
            ' date tests.
            SQL_Statement = SQL_Statement &
                      vbCrLf & " WHERE   (( ? <= S_DATE AND  S_DATE <= ? ) " &
                      vbCrLf & "        OR( ? <= E_DATE AND  E_DATE <= ? )) "
            조건값.Add(BACK_FIRST_DATE)
            조건값.Add(BACK_LAST_DATE)
            조건값.Add(BACK_FIRST_DATE)
            조건값.Add(BACK_LAST_DATE)
        Else
            SQL_Statement = "SELECT * FROM " & TABLE_MANAGER_SCHEDULE_T _
            & " WHERE S_DATE = ?"
            조건값.Add(MyCalendar.SELECT_CLICK_DAY_)
        End If

        ' Index 0 adds no author filter.
        If CB작성자.SelectedIndex > 0 Then
            SQL_Statement = SQL_Statement & " AND USER_NAME = ?"
            조건값.Add(CB작성자.Text)
        End If


        ' The text "전체" skips the job type filter.
        If Not (JOB_GUBUN.Text = "전체") Then
            SQL_Statement = SQL_Statement & " AND JOB_GUBUN = ?"
            조건값.Add(JOB_GUBUN.Text)
        End If

        Dim DT As DataTable = New System.Data.DataTable
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(SQL_Statement, SQL_CON())
        ' OleDb parameters are positional, so the order of 조건값 must match the order of the ? marks
        ' in the SQL built above.
        For Each 값 As String In 조건값
            da.SelectCommand.Parameters.AddWithValue("?", If(값, ""))
        Next

        da.Fill(DT)

        DataGridView.DataSource = DT

        Dim REC As SCHEDUL_T_RECORD
        Dim I As Integer

        For I = 0 To DataGridView.RowCount - 1

            REC.SCHEDUL_NO = DataGridView.Item(DataGridView.Columns("SCHEDUL_NO").Index, I).Value
            REC.JOB_GUBUN = DataGridView.Item(DataGridView.Columns("JOB_GUBUN").Index, I).Value
            REC.S_DATE = DataGridView.Item(DataGridView.Columns("S_DATE").Index, I).Value
            REC.E_DATE = DataGridView.Item(DataGridView.Columns("E_DATE").Index, I).Value
            REC.USER_NAME = DataGridView.Item(DataGridView.Columns("USER_NAME").Index, I).Value
            REC.CUSTOMER = DataGridView.Item(DataGridView.Columns("CUSTOMER").Index, I).Value
            REC.PROJECT_NAME = DataGridView.Item(DataGridView.Columns("PROJECT_NAME").Index, I).Value
            REC.CONTENTS = DataGridView.Item(DataGridView.Columns("CONTENTS").Index, I).Value

            Dim 생성날짜, 종료날짜 As String
            Dim 스케쥴 As String = REC.USER_NAME & vbCrLf & REC.JOB_GUBUN & vbCrLf & REC.CUSTOMER & "-" & REC.PROJECT_NAME & vbCrLf & vbCrLf & REC.CONTENTS

            Dim 날짜 As Date
            날짜 = New Date(Val(Mid(REC.S_DATE, 1, 4)), Val(Mid(REC.S_DATE, 5, 2)), Val(Mid(REC.S_DATE, 7, 2)))
            Dim NO As Integer

            ' Writes the same entry on consecutive days until the formatted day equals E_DATE, for
            ' at most 1001 days. For example, S_DATE 20240330 with E_DATE 20240401 writes 3 days.
            For NO = 0 To 1000
                생성날짜 = Format(날짜.Year, "0000") & Format(날짜.Month, "00") & Format(날짜.Day, "00")

                Dim B_COLOR As _WINDOWS_COLOR_RECORD
                종료날짜 = Format(날짜.Year, "0000") & Format(날짜.Month, "00") & Format(날짜.Day, "00")

                ' COLOR_CHECK returns a color name for the job type, and SELECT_WINDOWS_COLOR_
                ' turns that name into RGB parts.
                B_COLOR = SELECT_WINDOWS_COLOR_(COLOR_CHECK(REC.JOB_GUBUN))
                FORE_COLOR = Color.FromArgb(B_COLOR.R, B_COLOR.G, B_COLOR.B)

                MyCalendar.DATA_Schedule(종료날짜, 스케쥴, FORE_COLOR.ToArgb, "일정을 확인하세요") = REC.JOB_GUBUN & "-" & REC.CUSTOMER & "-" & REC.PROJECT_NAME

                If REC.E_DATE = 종료날짜 Then GoTo LOOP_NEXT
                날짜 = 날짜.AddDays(1)
            Next NO
LOOP_NEXT:
        Next


    End Sub
    ''' <summary>
    ''' Finds the job type's position in the "_업무구분" definition list and returns the entry at that
    ''' same position in the "_업무구분_색상" list. If the job type is not found, or the color row comes
    ''' before the job row, position 0 is used. If no color row is found, the result is "blue".
    ''' </summary>
    Function COLOR_CHECK(JOB_GUBUN As String) As String
        Dim COLORS As String = "blue"

        Dim 순서, PART_NO, 찾은번호 As Integer

        For 순서 = 0 To Mod_Fan_Define_Rec_Var.SYSTEM_DEF_DESIGN_REC.GetUpperBound(0)
            If Mod_Fan_Define_Rec_Var.SYSTEM_DEF_DESIGN_REC(순서).TABLE_NAME = "_변수_정의" And Mod_Fan_Define_Rec_Var.SYSTEM_DEF_DESIGN_REC(순서).C_NAME = "_업무구분" Then
                For PART_NO = 0 To Mod_Fan_Define_Rec_Var.SYSTEM_DEF_DESIGN_REC(순서).VALUE.GetUpperBound(0)
                    If Mod_Fan_Define_Rec_Var.SYSTEM_DEF_DESIGN_REC(순서).VALUE(PART_NO) = JOB_GUBUN Then
                        찾은번호 = PART_NO
                        Exit For
                    End If
                Next
            ElseIf Mod_Fan_Define_Rec_Var.SYSTEM_DEF_DESIGN_REC(순서).TABLE_NAME = "_변수_정의" And Mod_Fan_Define_Rec_Var.SYSTEM_DEF_DESIGN_REC(순서).C_NAME = "_업무구분_색상" Then
                COLORS = Mod_Fan_Define_Rec_Var.SYSTEM_DEF_DESIGN_REC(순서).VALUE(찾은번호)
                Exit For
            End If
        Next
        Return COLORS
    End Function

    Private Sub DataGridView_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellDoubleClick

        Dim SCHEDUL_NO As String
        Grid_Data(DataGridView, SCHEDUL_NO, "SCHEDUL_NO", -1)

        Dim SUB_SCHEDUL_MANAGER_P As frm_Schedule_Manager_Input = New frm_Schedule_Manager_Input
        SUB_SCHEDUL_MANAGER_P.SCHEDUL_NO_SEARCH = SCHEDUL_NO
        SUB_SCHEDUL_MANAGER_P.ShowDialog()
        ' Reloads only when the input form sets CHANGE_DATA. The reload uses GUBUN 0, the whole
        ' calendar range.
        If SUB_SCHEDUL_MANAGER_P.CHANGE_DATA Then
            MyCalendar.DATA_Schedule_Clear()
            DataGridView_DISP()
        End If
    End Sub

    Private Sub BT_SCHEDULE_Click(sender As System.Object, e As System.EventArgs) Handles BT_SCHEDULE.Click
        ' The button reuses the day double-click handler and passes Nothing for both arguments.
        Day_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub Day_DoubleClick(sender As System.Object, e As System.EventArgs)
        Dim SUB_SCHEDUL_MANAGER_P As frm_Schedule_Manager_Input = New frm_Schedule_Manager_Input
        ' A new schedule is prefilled with the clicked day as both its start and its end.
        SUB_SCHEDUL_MANAGER_P.S_DATE.Text = MyCalendar.SELECT_CLICK_DAY
        SUB_SCHEDUL_MANAGER_P.E_DATE.Text = MyCalendar.SELECT_CLICK_DAY
        SUB_SCHEDUL_MANAGER_P.ShowDialog()
        If SUB_SCHEDUL_MANAGER_P.CHANGE_DATA Then
            MyCalendar.DATA_Schedule_Clear()
            DataGridView_DISP()
        End If

    End Sub

    Dim NOW_YY As String = ""
    ''' <summary>
    ''' FORM_LOADING gates JOB_GUBUN_SelectedIndexChanged. Each query sets it False and then back to
    ''' True.
    ''' </summary>
    Dim FORM_LOADING As Boolean = False

    Private Sub JOB_GUBUN_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles JOB_GUBUN.SelectedIndexChanged
        If FORM_LOADING = False Then Exit Sub
        SCHEDULE_DATA(True)
    End Sub
End Class
