Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports System
Imports System.Globalization
Namespace SkyCalendar_NS
Public Class SkyCalendar
    '==========================================================
    '   날짜를 구하기위한 변수
    '==========================================================
    Public YEAR As Integer = Date.Today.Year
    ''' <summary>
    ''' YEAR, MONTH and DAY are the shown month's state: Initial_Form resets them to today, the
    ''' header controls change them, and DATE_REFRESH draws the grid from YEAR and MONTH only; DAY
    ''' is read only by SELECTDATE.
    ''' </summary>
    Public MONTH As Integer = Date.Today.Month
    Public DAY As Integer = Date.Today.Day
    '=========================================================
    ' 항상 4주 값을 가진다
    '=========================================================
    Public MAX_WEEK As Integer = 4
    '==========================================================
    '   클릭한 날짜
    '==========================================================
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ' Today's cell starts as the selected one, so until a day is clicked the clicked day is today.
    Private CLICK_DAY As String = Format(Date.Today, "yyyy-MM-dd")
    ''' <summary>
    ''' Same date as CLICK_DAY without dashes, e.g. 20240305; it stays Nothing until the first day
    ''' or comment click.
    ''' </summary>
    Private CLICK_DAY_ As String
    '=========================================================
    ' 문자열 설명
    ' 일정문자열은 존재하는 넘버에 대하여  ScheduleText(넘버) 변수에 정리된다
    ' 관리의 편의를 위하여 하나을 첫번째로 취급한다
    ' 문자열 내부의 터미널 문자를 만나면 다음문자열로 변경하여 인식한다
    ' 5번째 문자열일 경우 Schedule_Sum(배열수) 에 5번째 문자열이 출려된다
    '=========================================================
    Public ScheduleText(,) As String = New String(41, 30) {}
    ''' <summary>
    ''' Highest slot index of ScheduleText's second dimension, so each cell holds 31 text slots, 0
    ''' to 30; ScheduleText_ADD appends to slot 30 once all are taken.
    ''' </summary>
    Private ScheduleTextMAX As Integer = 30
    '=========================================================
    ' 일정문자열이 출력되는 레이블
    '=========================================================
    Private Schedule(,) As Label = New Label(41, 10) {}
    ''' <summary>
    ''' Per cell, the non-empty ScheduleText slots joined with line breaks, rebuilt by
    ''' ScheduleText_ADD and shown in that day's tooltip.
    ''' </summary>
    Private Schedule_Sum() As String = New String(41) {}
    ''' <summary>
    ''' How many schedule labels each cell gets; the Schedule array has 11 columns and Initial_Form
    ''' divides by this value, so it must be 1 to 11.
    ''' </summary>
    Private Schedule_MAX As Integer = 3
    '-----------------------------------------------------------
    Private LeapDate As Date
    Private LeapDate_Visible As Boolean
    ''' <summary>
    ''' Day labels in row-major order, column 0 being Sunday; Name keeps the cell index while
    ''' DATE_REFRESH puts the cell's date and lunar date in Tag.
    ''' </summary>
    Public Label_Day() As Label = New Label(41) {}
    ''' <summary>
    ''' Comment labels overlaying the top right of each cell; their Tag and Name always hold the
    ''' cell index, which the click handler uses to reach the day label.
    ''' </summary>
    Public Label_Day_COMMENT() As Label = New Label(41) {}
    '=======================================================
    '날짜콤보
    '=======================================================
    Private YM_COMBO() As ComboBox = New ComboBox(1) {}
    Private YM_SLASH As Label
    Private MAX_YEAR As Integer
    Private MIN_YEAR As Integer
    Private YM_MASTER As Label

    Private LeapToday As Label
    ''' <summary>
    ''' Size of the whole 7x6 grid, not of one cell: Initial_Form divides it by COL_MAX and ROW_MAX,
    ''' so the default 70x50 gives cells 10 px wide and 8 px high.
    ''' </summary>
    Private CELL_SIZE As New Size(70, 50)

    Private CELL_POSITION As New Size(200, 100)
    Private Base_Control As Control
    Private WEEKDAY As Integer
    Private MBCOLOR As Color = Color.LightGreen
    Private MBCOLOR_YM As Color = Color.LightGreen
    ''' <summary>
    ''' Schedule text palette: Initial_Form fills red, blue, green, magenta, white, white, and
    ''' DATA_Schedule maps Color_No 1 to 5 onto entries 0 to 4.
    ''' </summary>
    Private FORE_COLOR(5) As Color
    Private FCOLOR_PREV As Color = Color.Black
    Private FCOLOR_NOW As Color = Color.Black
    Private FCOLOR_NEXT As Color = Color.Black
    ''' <summary>
    ''' Backgrounds for cells of the previous, shown and next month; DATE_REFRESH reads them, so a
    ''' change shows on its next run.
    ''' </summary>
    Private BCOLOR_PREV As Color = Color.LightCyan
    Private BCOLOR_NOW As Color = Color.LightYellow
    Private BCOLOR_NEXT As Color = Color.LightPink
    ''' <summary>
    ''' Background for today's cell, used only when today falls in the shown month.
    ''' </summary>
    Private BCOLOR_NOW_DAY As Color = Color.Yellow
    Private BCOLOR_SELECT As Color = Color.LightGreen
    ''' <summary>
    ''' First_Date is the first cell's date and Last_Date the first date after the visible cells,
    ''' both as the first ten characters of Date.ToString.
    ''' </summary>
    Private First_Date As String
    Private Last_Date As String
    ''' <summary>
    ''' Header buttons, told apart by Tag: 0 previous month, 1 next month, 2 next year, 3 previous
    ''' year, 4 today.
    ''' </summary>
    Private MonthYear(4) As Button
    ''' <summary>
    ''' Scratch date shared by Initial_Form, MonthYear_Click and DATE_REFRESH, which walks it one
    ''' day per cell.
    ''' </summary>
    Private Date_T As Date
    Private LocationX As Integer
    Private LocationY As Integer
    Private CELL_Width As Integer
    Private CELL_Height As Integer
    Private DetailHeight As Integer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Height of the header band: cells start at this Y, and the buttons and combos sit on its
    ''' bottom edge.
    ''' </summary>
    Private Head_Height As Integer = 50
    Private COL_MAX As Integer = 7
    Private ROW_MAX As Integer = 6
    ''' <summary>
    ''' False while code writes the combos, so YEAR_CHANGE ignores the SelectedIndexChanged events
    ''' those writes raise.
    ''' </summary>
    Private MonthEditBool As Boolean = True
    ''' <summary>
    ''' NOW_CELL_NO is the cell just clicked and OLD_CELL_NO the highlighted one; DATE_REFRESH sets
    ''' both to today's cell, or -1 when today isn't in the shown month.
    ''' </summary>
    Public NOW_CELL_NO As Integer
    Public OLD_CELL_NO As Integer
    ''' <summary>
    ''' Colours the highlighted cell had before it was selected, restored when another cell is
    ''' selected.
    ''' </summary>
    Private BCOLOR_OLD As Color = Color.LightCyan
    Private FCOLOR_OLD As Color = Color.LightCyan
    ''' <summary>
    ''' When True, ScheduleText_ADD skips a text already stored for the cell and returns its
    ''' existing slot.
    ''' </summary>
    Public OverWrite As Boolean = True
    '--------------------------------------------------------------
    Public Sub New(ByVal Base_CONT As Control, Optional ByVal Sch_MAX As Integer = 3)
        ' Schedule_MAX is set before Initial_Form because Initial_Form creates and sizes that many
        ' schedule labels per cell.
        Schedule_MAX = Sch_MAX
        Panel1 = New Panel
        Base_Control = Base_CONT
        Base_Control.Controls.Add(Panel1)
        Initial_Form()
    End Sub
    Public Sub New(ByVal Base_CONT As Control, ByVal LEFT As Integer, ByVal TOP As Integer, Optional ByVal Sch_MAX As Integer = 3)
        Schedule_MAX = Sch_MAX
        Panel1 = New Panel
        Base_Control = Base_CONT
        ' LEFT and TOP only move the panel; the grid keeps the default 70x50 size.
        CELL_POSITION = New Size(LEFT, TOP)
        Panel1.Location = New Point(LEFT, TOP)
        Base_Control.Controls.Add(Panel1)
        Initial_Form()
    End Sub
    Public Sub New(ByVal Base_CONT As Control, ByVal LEFT As Integer, ByVal TOP As Integer, ByVal Width As Integer, ByVal height As Integer, Optional ByVal Sch_MAX As Integer = 3, Optional ByVal Head_H As Integer = 50)
        Schedule_MAX = Sch_MAX
        Head_Height = Head_H
        Panel1 = New Panel
        CELL_POSITION = New Size(LEFT, TOP)
        ' The grid height includes TOP: width 700, height 500 and top 100 give a 700x600 grid, so
        ' cells of 100x100 and, with three labels, schedule labels 26 px high.
        CELL_SIZE = New Size(Width, height + TOP)
        Panel1.Location = New Point(LEFT, TOP)
        ' DATE_REFRESH later resets this height to fit the visible rows; only the width lasts.
        Panel1.Size = New Size(Width, height)
        Panel1.BackColor = Color.LightYellow
        Base_Control = Base_CONT
        Base_Control.Controls.Add(Panel1)

        Initial_Form()
    End Sub

    '==========================================================
    '   속성
    '==========================================================
    Public Property SELECTDATE() As String
        Get
            ' Months and days under 10 get a leading zero, e.g. YEAR 2024, MONTH 3, DAY 5 give
            ' 2024-03-05.
            SELECTDATE = YEAR & "-" & IIf(MONTH < 10, "0" & MONTH, MONTH) & "-" & IIf(DAY < 10, "0" & DAY, DAY)
        End Get
        Set(ByVal value As String)
            ' Fixed positions assume yyyy-MM-dd, e.g. 2024-03-05 gives 2024, 3 and 5; the grid
            ' isn't redrawn until DATE_REFRESH runs.
            YEAR = Mid(value, 1, 4)
            MONTH = Mid(value, 6, 2)
            DAY = Mid(value, 9, 2)
        End Set
    End Property
    Public Property SELECT_CLICK_DAY_() As String
        Get
            Return CLICK_DAY_
        End Get
        Set(ByVal value As String)
            CLICK_DAY_ = value
        End Set
    End Property
    ''' <summary>
    ''' Clicked day as yyyy-MM-dd, cut from the first ten characters of the clicked day label's Tag.
    ''' </summary>
    Public Property SELECT_CLICK_DAY() As String
        Get
            Return CLICK_DAY
        End Get
        Set(ByVal value As String)
            CLICK_DAY = value
        End Set
    End Property
    ''' <summary>
    ''' Setting the bound alone doesn't rebuild the year list; MIN_MAXYEAR does.
    ''' </summary>
    Public Property MAXYEAR() As Integer
        Get
            Return MAX_YEAR
        End Get
        Set(ByVal value As Integer)
            MAX_YEAR = value
        End Set
    End Property
    Public Property MINYEAR() As Integer
        Get
            Return MIN_YEAR
        End Get
        Set(ByVal value As Integer)
            MIN_YEAR = value
        End Set
    End Property
    ''' <summary>
    ''' Rebuilds the year list for MIN to MAX inclusive, e.g. 2020 and 2025 give six items, then
    ''' restores the shown year; MonthEditBool is off meanwhile, so clearing and refilling the list
    ''' doesn't trigger YEAR_CHANGE and a refresh.
    ''' </summary>
    Public Sub MIN_MAXYEAR(ByVal MIN As Integer, ByVal MAX As Integer)
        Dim VACK_T As String
        MAX_YEAR = MAX
        MIN_YEAR = MIN
        MonthEditBool = False

        VACK_T = YEAR.ToString
        YM_COMBO(0).Items.Clear()
        For I = MIN_YEAR To MAX_YEAR
            YM_COMBO(0).Items.Add(I)
        Next
        YM_COMBO(0).Text = VACK_T
        MonthEditBool = True
    End Sub
    ''' <summary>
    ''' No picks a palette entry 0 to 5; entries 0 to 4 are what DATA_Schedule applies for Color_No
    ''' 1 to 5.
    ''' </summary>
    Public Property Back_FORE_COLOR(Optional ByVal No As Integer = 0) As System.Drawing.Color
        Get
            Return FORE_COLOR(No)
        End Get
        Set(ByVal value As System.Drawing.Color)
            FORE_COLOR(No) = value
        End Set
    End Property

    ''' <summary>
    ''' Only Initial_Form applies MBCOLOR to the panel, so a value set later is stored but not
    ''' shown.
    ''' </summary>
    Public Property Back_MBCOLOR() As Color
        Get
            Back_MBCOLOR = MBCOLOR
        End Get
        Set(ByVal Value As Color)
            MBCOLOR = Value
        End Set
    End Property
    Public Property Back_MBCOLOR_YM() As Color
        Get
            Back_MBCOLOR_YM = MBCOLOR_YM
        End Get
        Set(ByVal Value As Color)
            MBCOLOR_YM = Value
        End Set
    End Property
    ''' <summary>
    ''' These colour properties only store values; DATE_REFRESH applies them on its next run.
    ''' </summary>
    Public Property Back_BCOLOR_NOW() As Color
        Get
            Back_BCOLOR_NOW = BCOLOR_NOW
        End Get
        Set(ByVal Value As Color)
            BCOLOR_NOW = Value
        End Set
    End Property
    Public Property Back_BCOLOR_NEXT() As Color
        Get
            Back_BCOLOR_NEXT = BCOLOR_NEXT
        End Get
        Set(ByVal Value As Color)
            BCOLOR_NEXT = Value
        End Set
    End Property
    Public Property Back_BCOLOR_PREV() As Color
        Get
            Back_BCOLOR_PREV = BCOLOR_PREV
        End Get
        Set(ByVal Value As Color)
            BCOLOR_PREV = Value
        End Set
    End Property
    ''' <summary>
    ''' FCOLOR_NOW also colours the selected day's text in CHANGE_DAY_CAOLOR.
    ''' </summary>
    Public Property Back_FCOLOR_NOW() As Color
        Get
            Back_FCOLOR_NOW = FCOLOR_NOW
        End Get
        Set(ByVal Value As Color)
            FCOLOR_NOW = Value
        End Set
    End Property
    Public Property Back_FCOLOR_NEXT() As Color
        Get
            Back_FCOLOR_NEXT = FCOLOR_NEXT
        End Get
        Set(ByVal Value As Color)
            FCOLOR_NEXT = Value
        End Set
    End Property
    Public Property Back_FCOLOR_PREV() As Color
        Get
            Back_FCOLOR_PREV = FCOLOR_PREV
        End Get
        Set(ByVal Value As Color)
            FCOLOR_PREV = Value
        End Set
    End Property
    Public Property Back_First_Date() As String
        Get
            ' Drops the dashes by fixed positions, e.g. 2024-02-25 gives 20240225, so a value set
            ' here must also be yyyy-MM-dd.
            Back_First_Date = Left(First_Date, 4) & Mid(First_Date, 6, 2) & Mid(First_Date, 9, 2)
        End Get
        Set(ByVal Value As String)
            First_Date = Value
        End Set
    End Property
    Public Property Back_Last_Date() As String
        Get
            Dim DATE2 As New Date(Left(Last_Date, 4), Mid(Last_Date, 6, 2), Mid(Last_Date, 9, 2))
            ' Last_Date holds the first date past the visible cells, so one day is taken off, e.g.
            ' 2024-04-07 gives 20240406.
            DATE2 = DATE2.AddDays(-1)
            Dim Date3 As String = DATE2.ToString

            Back_Last_Date = Left(Date3, 4) & Mid(Date3, 6, 2) & Mid(Date3, 9, 2)
        End Get
        Set(ByVal Value As String)
            Last_Date = Value
        End Set
    End Property
    Public Property ScheduleMAX() As Integer
        Get
            Return Schedule_MAX
        End Get
        Set(ByVal Value As Integer)
            ' Changing this after construction doesn't create or remove labels; the loops using it
            ' assume it matches what Initial_Form built.
            Schedule_MAX = Value
        End Set
    End Property
    Public Property SetHead_Height() As Integer
        Get
            Return Head_Height
        End Get
        Set(ByVal Value As Integer)
            ' DATE_REFRESH uses this for the button row and the panel height, while the cells keep
            ' the position set at construction.
            Head_Height = Value
        End Set
    End Property
    '==========================================================
    '   일정에 관련된 속성 및 메소드
    '==========================================================
    Public Sub DATA_Schedule_Clear()
        ' Per cell, blanks and hides each schedule label, resets its colour and the tooltips and
        ' comment text; fonts set by DATA_Schedule are left as they are.
        For I = 0 To 41
            For J = 0 To Schedule_MAX - 1
                Schedule(I, J).Text = ""
                ToolTip2.SetToolTip(Schedule(I, J), "")
                ToolTip2.SetToolTip(Label_Day(I), "")
                ToolTip2.SetToolTip(Label_Day_COMMENT(I), "")
                ToolTip1.SetToolTip(Schedule(I, J), "")
                ToolTip1.SetToolTip(Label_Day(I), "")
                ToolTip1.SetToolTip(Label_Day_COMMENT(I), "")
                Label_Day_COMMENT(I).Text = ""
                Schedule(I, J).Visible = False
                Schedule(I, J).ForeColor = Color.Black
            Next
            ' All 31 slots are cleared whatever Schedule_MAX is, since ScheduleText holds more
            ' entries than there are labels.
            For J = 0 To 30
                ScheduleText(I, J) = ""
            Next
            Schedule_Sum(I) = ""
        Next
    End Sub
    ''' <summary>
    ''' Takes yyyyMMdd, yyyyMM or a shorter form and returns the grid cell holding that date,
    ''' counting from First_Date; only year, month and day are compared, so neighbouring-month cells
    ''' and rows hidden by DATE_REFRESH still match.
    ''' </summary>
    Public Function GetDateCellNo(ByVal NDate As String) As Integer
        ' A conversion error jumps to L0 before -1 is assigned, so a bad string shows a message
        ' box and the function returns 0.
        On Error GoTo L0
        '--------------------------------
        '마지막 날짜 또는 일자 에러 수정
        '--------------------------------
        If Len(NDate) < 6 Then
            ' Under six characters is read as a two-digit year, e.g. 2403 becomes 202403.
            NDate = "20" & NDate
        End If

        If Len(NDate) > 8 Then
            NDate = Left(NDate, 8)
        End If


        If Len(NDate) < 8 Then
            ' A month without a day gets day 01, e.g. 202403 becomes 20240301.
            NDate = NDate & "01"
        End If

        Dim Date2, DATA_D As Date
        Dim Date4 As Date
        If Len(NDate) < 10 Then
            Date2 = CDate(Mid(NDate, 1, 4) & "-" & Mid(NDate, 5, 2) & "-01")
            ' The 1st plus one month minus one day is the month's last day, e.g. 2024-02-01 gives
            ' 2024-02-29.
            Date2 = Date2.AddMonths(1)
            Date2 = Date2.AddDays(-1)
            ' A day past the month's end keeps that last day, e.g. 20240231 maps to 2024-02-29,
            ' and day 00 maps to the 1st.
            If CInt(Mid(NDate, 7, 2)) <= Date2.Day Then
                If Val(Mid(NDate, 7, 2)) = 0 Then
                    Date2 = CDate(Mid(NDate, 1, 4) & "-" & Mid(NDate, 5, 2) & "-01")
                Else
                    Date2 = CDate(Mid(NDate, 1, 4) & "-" & Mid(NDate, 5, 2) & "-" & Mid(NDate, 7, 2))
                End If
            End If
        Else
            Date2 = CDate(NDate)
        End If
        If Err.Number <> 0 Then
            If CInt(Mid(NDate, 7, 2)) > 28 Then

            End If
        End If

        Date4 = CDate(First_Date)
        ' A date not in the grid returns -1.
        GetDateCellNo = -1

        ' Walks all 42 cells from the grid's first date, one day per cell.
        For I = 0 To 41
            If Date4.Year = Date2.Year And Date4.Month = Date2.Month And Date4.Day = Date2.Day Then
                GetDateCellNo = I
                Exit For
            End If

            Date4 = Date4.AddDays(1)
        Next
L0:
        If Err.Number <> 0 Then
            MsgBox(Err.Description, , "DATA 오류발생")
        End If

    End Function
    ''' <summary>
    ''' Stores DATA in the first free text slot of cell No and returns the slot index, which
    ''' DATA_Schedule uses to pick the label.
    ''' </summary>
    Public Function ScheduleText_ADD(ByVal No As Integer, ByVal DATA As String) As Integer
        Dim I As Integer
        ' The summary is blanked first; the duplicate exit below leaves it blank until a later add
        ' rebuilds it.
        Schedule_Sum(No) = ""
        If OverWrite Then
            ' With OverWrite, an empty DATA matches the first empty slot here, so that slot is
            ' returned without storing anything.
            For I = 0 To ScheduleTextMAX
                If ScheduleText(No, I) = DATA Then
                    ScheduleText_ADD = I
                    GoTo L0
                End If
            Next
        End If
        For I = 0 To ScheduleTextMAX
            ' Every label up to the chosen slot is shown, so earlier labels become visible too.
            If I <= Schedule_MAX - 1 Then Schedule(No, I).Visible = True
            If ScheduleText(No, I) = "" Then
                ScheduleText(No, I) = DATA
                Exit For
            End If
            If I = ScheduleTextMAX Then ScheduleText(No, I) = ScheduleText(No, I) & vbCrLf & DATA
        Next
        ScheduleText_ADD = I
        Schedule_Sum(No) = ""
        ' Joins slots up to the first empty one, e.g. slots A and B give A, a line break, B.
        For I = 0 To ScheduleTextMAX
            If ScheduleText(No, I) = "" Then Exit For
            If I > 0 Then Schedule_Sum(No) &= vbCrLf
            Schedule_Sum(No) &= ScheduleText(No, I)
        Next

        ' The day label and its comment label both show the date Tag followed by every stored
        ' entry, including those beyond the visible labels.
        ToolTip1.SetToolTip(Label_Day(No), Label_Day(No).Tag & vbCrLf & Schedule_Sum(No))
        ToolTip1.SetToolTip(Label_Day_COMMENT(No), Label_Day(No).Tag & vbCrLf & Schedule_Sum(No))
L0:
    End Function
    Public Property DAY_COMMENT_SET(ByVal NO As Integer) As String
        Get
            ' Cell indexes outside 0 to 41 read as NONE and are ignored on write.
            If NO < 0 Or NO > 41 Then Return "NONE"
            Return Label_Day_COMMENT(NO).Text
        End Get
        Set(ByVal value As String)
            If NO < 0 Or NO > 41 Then Exit Property

            Label_Day_COMMENT(NO).Text = value
        End Set
    End Property
    Public Property DATA_Schedule(ByVal No As Integer, ByVal Index As Integer, Optional ByVal Tooltip As String = "", Optional ByVal Color_No As Integer = 0, Optional ByVal ToolTip1str As String = "") As String
        Get
            DATA_Schedule = Schedule(No, Index).Text
        End Get
        Set(ByVal Value As System.String)
            ' Only Index is checked, against Schedule_MAX; No is used as given.
            If Index > Schedule_MAX - 1 Then
                MsgBox("인덱스 초과", MsgBoxStyle.Critical, "SkyCalendar")
                Exit Property
            End If
            Schedule(No, Index).Text = Value
            Schedule(No, Index).Visible = True
            ' Color_No 0 keeps the current colour and resets the regular font; 1 to 5 pick
            ' FORE_COLOR entries 0 to 4; anything else is a packed ARGB value, e.g. &HFF0000FF,
            ' negative as an Integer, is opaque blue.
            If Color_No <> 0 Then
                If No = 1 And Index = 0 Then No = No
                If Color_No > 5 Or Color_No < 0 Then
                    Dim Color_T As Color = Color.FromArgb(Color_No)
                    Schedule(No, Index).ForeColor = Color_T
                Else
                    Schedule(No, Index).ForeColor = FORE_COLOR(Color_No - 1)
                End If
                ' Every colour but Color.Red is made bold; Color equality also compares the named
                ' state, so a red built with FromArgb counts as different and becomes bold, while
                ' Color.Red keeps its current font.
                Select Case Schedule(No, Index).ForeColor
                Case Is <> Color.Red
                    Schedule(No, Index).Font = New Font("바탕체", 9, Drawing.FontStyle.Bold)
                End Select
            Else
                Schedule(No, Index).Font = New Font("바탕체", 9)
            End If

            ' The balloon tooltip shows Tooltip, or the label text when Tooltip is empty; ToolTip1
            ' is always overwritten, so an empty ToolTip1str clears it.
            If Tooltip = "" Then
                ToolTip2.SetToolTip(Schedule(No, Index), Value)
            Else
                ToolTip2.SetToolTip(Schedule(No, Index), Tooltip)
            End If
            ToolTip1.SetToolTip(Schedule(No, Index), ToolTip1str)
            ' DoEvents lets the label repaint during a long run of writes, and can also run other
            ' queued UI events, such as clicks, before this returns.
            Application.DoEvents()
        End Set
    End Property
    Public Property DATA_Schedule(ByVal NDate As String, Optional ByVal Tooltip As String = "", Optional ByVal Color_No As Integer = 0, Optional ByVal ToolTip1str As String = "") As String
        Get
            ' The getter returns only the first label's text, or NONE when the date isn't in the
            ' grid.
            Dim No As Integer = GetDateCellNo(NDate)
            If No < 0 Then Return "NONE"
            Return Schedule(No, 0).Text
        End Get

        Set(ByVal Value As System.String)
            Dim No As Integer = GetDateCellNo(NDate)
            If No < 0 Then Exit Property
            ' The text always goes into ScheduleText, but only a slot below Schedule_MAX reaches a
            ' label: with three labels a fourth entry gets slot 3 and shows only in the day
            ' tooltip.
            Dim Index As Integer = ScheduleText_ADD(No, Value)
            If Index >= Schedule_MAX Then
            Else
                DATA_Schedule(No, Index, Tooltip, Color_No, ToolTip1str) = Value
            End If

        End Set
    End Property
    ''' <summary>
    ''' Converts a Gregorian date string to a Korean lunisolar date as Y-MM-DD with months numbered
    ''' 1 to 12; no leap flag is returned, so a day in a leap month prints the same as that day of
    ''' the month it repeats.
    ''' </summary>
    Public Function LeapYear(ByVal RDate As String) As String
        Dim VACK_T As String
        Dim mobjKLC As New KoreanLunisolarCalendar
        Dim DateTemp As Date
        Dim Y, M, D, L As Integer

        Dim bLeap As Boolean

        Y = 1970
        M = 1
        D = 1
        ' CDate follows the current culture, and a date outside KoreanLunisolarCalendar's
        ' supported range throws.
        DateTemp = CDate(RDate)
        Y = mobjKLC.GetYear(DateTemp)
        M = mobjKLC.GetMonth(DateTemp)

        D = mobjKLC.GetDayOfMonth(DateTemp)

        ' A 13-month year has a leap month; GetLeapMonth gives its position, e.g. 5 means the
        ' fifth month repeats month 4, so positions 5 and 6 print as 4 and 5.
        If mobjKLC.GetMonthsInYear(Y) > 12 Then
            L = mobjKLC.GetLeapMonth(Y)
            bLeap = mobjKLC.IsLeapMonth(Y, M)
            If bLeap Then
                M = M - 1
            Else
                If M > L Then M = M - 1
            End If
        End If
        ' Month and day get a leading zero below 10; the year is printed as is.
        VACK_T = Y & "-" & IIf(M < 10, "0" & M, M) & "-" & IIf(D < 10, "0" & D, D)
        LeapYear = VACK_T
    End Function
    ''' <summary>
    ''' Reverse of LeapYear: reads yyyy-MM-dd at fixed positions as a lunisolar date with months 1
    ''' to 12 and returns the Gregorian date as the first ten characters of Date.ToString.
    ''' </summary>
    Public Function UnLeapYear(ByVal RDate As String) As String

        Dim mobjKLC As New KoreanLunisolarCalendar
        Dim bLeap As Boolean = False
        Dim B_DATE As Date
        Dim MaxM, tempMonth As Integer

        Dim y As Integer = Mid(RDate, 1, 4)
        Dim m As Integer = Mid(RDate, 6, 2)
        Dim d As Integer = Mid(RDate, 9, 2)

        ' In a leap year, months from the leap position minus one up move up one: with position 5,
        ' month 4 stays 4 and month 5 becomes 6, so the regular month is always chosen over its
        ' leap repeat.
        If mobjKLC.GetMonthsInYear(y) > 12 Then
            MaxM = mobjKLC.GetLeapMonth(y)
            If bLeap Then
                m = m + 1
            Else
                If m > MaxM - 1 Then m = m + 1
            End If
        End If
        ' ToDateTime throws when the day doesn't exist in that lunisolar month, e.g. day 30 in a
        ' 29-day month.
        B_DATE = mobjKLC.ToDateTime(y, m, d, 0, 0, 0, 0)
        UnLeapYear = Left(B_DATE.ToString, 10)
    End Function

    Public Event Schedule_Click(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' sender is the clicked schedule label; this click doesn't change the selected day or the
    ''' highlight.
    ''' </summary>
    Public Sub ScheduleLB_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim LBCurrent As Label = CType(sender, Label)
        RaiseEvent Schedule_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Hover swaps text and background colours and MouseLeave swaps them back; neither stores the
    ''' originals, so the two must stay paired.
    ''' </summary>
    Private Sub Schedule_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim lbCurrent As Label = CType(sender, Label)
        Dim Vack As Color = lbCurrent.BackColor
        lbCurrent.BackColor = lbCurrent.ForeColor
        lbCurrent.ForeColor = Vack
    End Sub
    Private Sub Schedule_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Dim lbCurrent As Label = CType(sender, Label)
        Dim Vack As Color = lbCurrent.ForeColor
        lbCurrent.ForeColor = lbCurrent.BackColor
        lbCurrent.BackColor = Vack
    End Sub
    '================================================================
    '   날자 클릭 이벤트
    '================================================================
    Public Event Day_Click(ByVal sender As Object, ByVal e As EventArgs)
    Public Sub Label_Day_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim lbCurrent As Label = CType(sender, Label)
        ' The date is cut from the Tag that DATE_REFRESH set to yyyy-MM-dd followed by the lunar
        ' date.
        CLICK_DAY = Mid(lbCurrent.Tag, 1, 4) & "-" & Mid(lbCurrent.Tag, 6, 2) & "-" & Mid(lbCurrent.Tag, 9, 2)
        CLICK_DAY_ = CLICK_DAY.Replace("-", "")
        NOW_CELL_GET(lbCurrent)
        ' Handlers see the new clicked date and NOW_CELL_NO while the highlight is still on the
        ' old cell; it moves after they return, and not at all when the same cell is clicked
        ' again.
        RaiseEvent Day_Click(sender, e)
        If OLD_CELL_NO = NOW_CELL_NO Then Exit Sub
        CHANGE_DAY_CAOLOR(lbCurrent)
    End Sub
    Public Event Day_COMMENT_Click(ByVal sender As Object, ByVal e As EventArgs)
    Public Sub Label_Day_COMMENT_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim lbCurrent As Label = CType(sender, Label)

        ' The comment label's Tag is its cell index, so it leads straight to that cell's day
        ' label.
        Dim Vack As Integer = Val(lbCurrent.Tag)
        NOW_CELL_GET(Label_Day(Vack))
        CLICK_DAY = Mid(Label_Day(Vack).Tag, 1, 4) & "-" & Mid(Label_Day(Vack).Tag, 6, 2) & "-" & Mid(Label_Day(Vack).Tag, 9, 2)
        CLICK_DAY_ = CLICK_DAY.Replace("-", "")
        RaiseEvent Day_COMMENT_Click(sender, e)
        If OLD_CELL_NO = NOW_CELL_NO Then Exit Sub
        CHANGE_DAY_CAOLOR(Label_Day(Vack))
    End Sub

    ''' <summary>
    ''' Moves the highlight: restores the old cell from the saved colours, saves the new cell's
    ''' colours, then paints it; NOW_CELL_NO must already point at lblCurrent's cell, as its
    ''' schedule labels are painted by that index.
    ''' </summary>
    Public Sub CHANGE_DAY_CAOLOR(ByVal lblCurrent As Label)
        '----------------------------------------------------
        '원래 셀 복귀
        '--------------------------------------------------
        Dim Vack As Integer

        ' OLD_CELL_NO is -1 after a refresh when today isn't in the shown month, so there is
        ' nothing to restore.
        If OLD_CELL_NO >= 0 Then
            Label_Day(OLD_CELL_NO).ForeColor = FCOLOR_OLD
            Label_Day(OLD_CELL_NO).BackColor = BCOLOR_OLD
            Label_Day_COMMENT(OLD_CELL_NO).BackColor = BCOLOR_OLD
            ' Indexes 0 to 5 are checked and labels never created are skipped, so schedule labels
            ' past the sixth keep their colour.
            For Vack = 0 To 5
                If Not Schedule(OLD_CELL_NO, Vack) Is Nothing Then Schedule(OLD_CELL_NO, Vack).BackColor = BCOLOR_OLD
            Next

        End If
        ' Colours are saved before painting so the next move can restore them, e.g. today's yellow
        ' or a Sunday's red.
        FCOLOR_OLD = lblCurrent.ForeColor
        BCOLOR_OLD = lblCurrent.BackColor
        For Vack = 0 To 5
            If Not Schedule(NOW_CELL_NO, Vack) Is Nothing Then Schedule(NOW_CELL_NO, Vack).BackColor = BCOLOR_SELECT
        Next
        lblCurrent.BackColor = BCOLOR_SELECT
        lblCurrent.ForeColor = FCOLOR_NOW

        OLD_CELL_NO = NOW_CELL_NO

        ' Name, unlike Tag, still holds the cell index, so lblCurrent must be one of the day
        ' labels.
        Label_Day_COMMENT(Val(lblCurrent.Name)).BackColor = BCOLOR_SELECT
    End Sub
    Public Sub NOW_CELL_GET(ByVal Label As System.Windows.Forms.Label)
        '====================================================
        '   라벨로 부터 현재 셀번호를 알아낸다
        '====================================================
        For I = 0 To Label_Day.GetUpperBound(0)
            ' After DATE_REFRESH each day label's Tag holds a different date, so the match is
            ' unique; with no match NOW_CELL_NO keeps its old value.
            If Label.Tag = Label_Day(I).Tag Then
                NOW_CELL_NO = I
                Exit For
            End If
        Next
    End Sub
    Public Sub NOW_CELL_COMMENT_GET(ByVal Label As System.Windows.Forms.Label)
        '====================================================
        '   라벨로 부터 현재 셀번호를 알아낸다
        '====================================================
        For I = 0 To Label_Day_COMMENT.GetUpperBound(0)
            ' Comment labels keep their cell index as Tag, so this finds the cell by that index.
            If Label.Tag = Label_Day_COMMENT(I).Tag Then
                NOW_CELL_NO = I
                Exit For
            End If
        Next
    End Sub

    '================================================================
    '   더블클릭 이벤트
    '================================================================
    Public Event Day_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Sub Label_Day_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim lbCurrent As Label = CType(sender, Label)
        CLICK_DAY = Mid(lbCurrent.Tag, 1, 4) & "-" & Mid(lbCurrent.Tag, 6, 2) & "-" & Mid(lbCurrent.Tag, 9, 2)
        CLICK_DAY_ = CLICK_DAY.Replace("-", "")
        NOW_CELL_GET(lbCurrent)
        ' WinForms raises Click before DoubleClick, so by now the cell is normally highlighted
        ' already and the colour change below is skipped.
        RaiseEvent Day_DoubleClick(sender, e)
        If OLD_CELL_NO = NOW_CELL_NO Then Exit Sub
        CHANGE_DAY_CAOLOR(lbCurrent)
    End Sub
    '==========================================================
    '   월/년,날자 클릭
    '==========================================================
    Public Event MonthYearClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Sub MonthYear_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim lbCurrent As Button = CType(sender, Button)

        ' Tag is the string DATE_REFRESH set and is compared as a number; back from January goes
        ' to December of the year before, e.g. 2024/1 gives 2023/12, and forward from December to
        ' January of the next year.
        If lbCurrent.Tag = 0 Then
            If MONTH = 1 Then
                YEAR -= 1
                MONTH = 12
            Else
                MONTH -= 1
            End If
        ElseIf lbCurrent.Tag = 1 Then
            If MONTH = 12 Then
                YEAR += 1
                MONTH = 1
            Else
                MONTH += 1
            End If
        ElseIf lbCurrent.Tag = 2 Then
            YEAR += 1
        ElseIf lbCurrent.Tag = 3 Then
            YEAR -= 1
        ElseIf lbCurrent.Tag = 4 Then
            ' Today also resets DAY, which the other buttons leave alone.
            Date_T = Now
            YEAR = Date_T.Year
            MONTH = Date_T.Month
            DAY = Date_T.Day
        End If
        ' The combos are written with MonthEditBool off so YEAR_CHANGE doesn't refresh again;
        ' DATE_REFRESH still shows labels holding old text, the clear then hides them, and the
        ' event fires last so the host can load the new month.
        MonthEditBool = False
        YM_COMBO(0).Text = YEAR
        YM_COMBO(1).Text = MONTH
        DATE_REFRESH()
        DATA_Schedule_Clear()
        MonthEditBool = True
        RaiseEvent MonthYearClick(sender, e)
    End Sub
    Public Event YEARCHANGE(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub YEAR_CHANGE(ByVal sender As Object, ByVal e As EventArgs)

        ' Handles both combos; it refreshes only when MonthEditBool allows and the year or month
        ' differs, so picking the shown value again does nothing, and it raises the same
        ' MonthYearClick as the buttons.
        If MonthEditBool AndAlso (YEAR <> CInt(YM_COMBO(0).Text) Or MONTH <> CInt(YM_COMBO(1).Text)) Then

            YEAR = YM_COMBO(0).Text
            MONTH = YM_COMBO(1).Text


            DATE_REFRESH()
            DATA_Schedule_Clear()
            RaiseEvent MonthYearClick(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Builds every control once, called from each constructor after Panel1, Base_Control,
    ''' Schedule_MAX and Head_Height are set; the rest of the class only changes these controls.
    ''' </summary>
    Private Sub Initial_Form()
        Dim I, J As Integer
        FORE_COLOR(0) = Color.Red
        FORE_COLOR(1) = Color.Blue
        FORE_COLOR(2) = Color.Green
        FORE_COLOR(3) = Color.Magenta
        FORE_COLOR(4) = Color.White
        FORE_COLOR(5) = Color.White


        '==========================================================
        '   메인
        '==========================================================
        Panel1.BackColor = MBCOLOR
        Panel1.BorderStyle = BorderStyle.Fixed3D
        '==========================================================
        '   툴팁 및 시간
        '==========================================================
        ToolTip1 = New ToolTip
        ToolTip1.ForeColor = Color.Blue
        ToolTip2 = New ToolTip
        ToolTip2.IsBalloon = True
        Date_T = Now
        YEAR = Date_T.Year
        MONTH = Date_T.Month
        DAY = Date_T.Day


        '==========================================================
        '   컨트롤 기본값 설정
        '==========================================================
        MAX_YEAR = Date_T.Year + 1
        ' The year list spans four years back and one ahead, e.g. 2024 gives 2020 to 2025.
        MIN_YEAR = Date_T.Year - 4

        '==========================================================
        '   년/월 콤보
        '==========================================================
        YM_MASTER = New Label
        ' This label stays hidden; DATE_REFRESH still keeps its year / month text current.
        Panel1.Controls.Add(YM_MASTER)

        YM_MASTER.Font = New Font("바탕체", 18, FontStyle.Bold)
        YM_MASTER.AutoSize = True
        YM_MASTER.Location = New Point(CELL_SIZE.Width / COL_MAX * 3, Head_Height - YM_MASTER.Height - 5)
        YM_MASTER.Size = New Point(CELL_SIZE.Width - (CELL_SIZE.Width / COL_MAX * 4), YM_MASTER.Height)
        YM_MASTER.TextAlign = ContentAlignment.MiddleCenter
        YM_MASTER.Visible = False

        YM_COMBO(0) = New ComboBox
        Panel1.Controls.Add(YM_COMBO(0))

        YM_COMBO(0).Text = YEAR
        YM_COMBO(0).AutoSize = True
        For I = MIN_YEAR To MAX_YEAR
            YM_COMBO(0).Items.Add(I)
        Next

        YM_COMBO(0).Font = New Font("바탕체", 16, FontStyle.Bold)
        YM_COMBO(0).Location = New Point(CELL_SIZE.Width / COL_MAX * 3, Head_Height - YM_COMBO(0).Height)
        YM_COMBO(0).Visible = True
        YM_COMBO(0).Width = YM_COMBO(0).Width * 2 / 3
        YM_COMBO(0).DropDownStyle = ComboBoxStyle.DropDownList
        YM_COMBO(0).Text = YEAR

        YM_SLASH = New Label
        Panel1.Controls.Add(YM_SLASH)

        YM_SLASH.Font = New Font("바탕체", 16, FontStyle.Bold)
        YM_SLASH.AutoSize = True
        YM_SLASH.Location = New Point(YM_COMBO(0).Location.X + YM_COMBO(0).Width + 10, Head_Height - YM_COMBO(0).Height)
        YM_SLASH.TextAlign = ContentAlignment.MiddleCenter
        YM_SLASH.Visible = True
        YM_SLASH.Text = "/"

        YM_COMBO(1) = New ComboBox
        Panel1.Controls.Add(YM_COMBO(1))

        YM_COMBO(1).Font = New Font("바탕체", 16, FontStyle.Bold)
        YM_COMBO(1).Text = MONTH

        YM_COMBO(1).AutoSize = True
        YM_COMBO(1).Location = New Point(YM_SLASH.Location.X + YM_SLASH.Width + 10, Head_Height - YM_COMBO(0).Height)
        For I = 1 To 12
            YM_COMBO(1).Items.Add(I)
        Next
        YM_COMBO(1).Visible = True
        YM_COMBO(1).Width = YM_COMBO(1).Width / 2
        YM_COMBO(1).DropDownStyle = ComboBoxStyle.DropDownList
        YM_COMBO(1).Text = MONTH
        ToolTip1.SetToolTip(YM_COMBO(0), "년도를 이동합니다.")
        ToolTip1.SetToolTip(YM_COMBO(1), "월을 이동합니다.")
        ' Handlers are attached only after the initial Text assignments, so building the combos
        ' doesn't run YEAR_CHANGE before the grid exists.
        AddHandler YM_COMBO(0).SelectedIndexChanged, AddressOf YEAR_CHANGE
        AddHandler YM_COMBO(1).SelectedIndexChanged, AddressOf YEAR_CHANGE

        '-------------------------------------------------------------
        '   월/년,오늘 버튼
        '---------------------------------------------------
        MonthYear(0) = New Button
        MonthYear(1) = New Button
        MonthYear(2) = New Button
        MonthYear(3) = New Button
        MonthYear(4) = New Button
        MonthYear(4).Font = New Font(MonthYear(4).Font.Name, 12, Drawing.FontStyle.Bold)
        For I = 0 To 3
            MonthYear(I).BackColor = Color.White
            MonthYear(I).ForeColor = Color.Black
        Next
        MonthYear(I).BackColor = Color.LightYellow
        MonthYear(I).ForeColor = Color.Black

        Panel1.Controls.Add(MonthYear(0))
        Panel1.Controls.Add(MonthYear(1))
        Panel1.Controls.Add(MonthYear(2))
        Panel1.Controls.Add(MonthYear(3))
        Panel1.Controls.Add(MonthYear(4))
        LeapToday = New Label
        Panel1.Controls.Add(LeapToday)
        AddHandler MonthYear(0).Click, AddressOf MonthYear_Click
        AddHandler MonthYear(1).Click, AddressOf MonthYear_Click
        AddHandler MonthYear(2).Click, AddressOf MonthYear_Click
        AddHandler MonthYear(3).Click, AddressOf MonthYear_Click
        AddHandler MonthYear(4).Click, AddressOf MonthYear_Click

        '===============================================================
        '   월
        '===============================================================

        CELL_Width = CELL_SIZE.Width / COL_MAX
        CELL_Height = CELL_SIZE.Height / ROW_MAX
        ' The area below each cell's 20 px date strip is split among the labels, less one: cell
        ' height 100 and three labels give 80/3-1, about 25.7, stored as 26.
        DetailHeight = (CELL_Height - 20) / Schedule_MAX - 1
        For I = 0 To 41
            ' Cells fill row by row: cell 9 is column 2, row 1, so with 100 px cells it sits at X
            ' 200 and Y 100 plus Head_Height.
            LocationX = (((I Mod COL_MAX) * CELL_SIZE.Width) / COL_MAX)
            LocationY = Math.Truncate(I / 7) * CELL_SIZE.Height / ROW_MAX + Head_Height

            For J = 0 To Schedule_MAX - 1
                Schedule(I, J) = New Label
                Panel1.Controls.Add(Schedule(I, J))
                With Schedule(I, J)
                    .Font = New System.Drawing.Font("바탕체", 9, Drawing.FontStyle.Regular)
                    .AutoSize = False
                    .Size = New Point(CELL_Width - 3, DetailHeight)
                    ' Schedule labels stack from 20 px below the cell top, one DetailHeight apart.
                    .Location = New Point(LocationX + 1, LocationY + 20 + DetailHeight * J)
                    .BorderStyle = BorderStyle.None
                    .Visible = False
                    .TextAlign = ContentAlignment.MiddleLeft
                    .Cursor = Cursors.Hand

                End With
                AddHandler Schedule(I, J).Click, AddressOf ScheduleLB_Click
                AddHandler Schedule(I, J).MouseEnter, AddressOf Schedule_MouseEnter
                AddHandler Schedule(I, J).MouseLeave, AddressOf Schedule_MouseLeave
            Next

            '///////////////////////////////////////////////////////////////
            '   날자
            '///////////////////////////////////////////////////////////////
            Label_Day(I) = New System.Windows.Forms.Label
            ' The day label covers the whole cell and is added after that cell's schedule labels;
            ' WinForms draws earlier-added controls on top, so the schedule labels stay visible
            ' over it.
            Panel1.Controls.Add(Label_Day(I))
            With Label_Day(I)
                .Font = New System.Drawing.Font("바탕체", 13, Drawing.FontStyle.Bold)
                .Cursor = Cursors.Hand
                .Location = New Point(LocationX, LocationY)
                .Size = New Point(CELL_Width, CELL_Height - 1)
                ' Tag and Name start as the cell index; DATE_REFRESH replaces Tag with the date,
                ' but Name keeps the index.
                .Tag = I.ToString
                .AutoSize = False
                .TabIndex = 0
                .Visible = True
                .BorderStyle = BorderStyle.Fixed3D
                .Name = I.ToString
            End With
            AddHandler Label_Day(I).Click, AddressOf Label_Day_Click
            AddHandler Label_Day(I).DoubleClick, AddressOf Label_Day_DoubleClick
            '/////////////////////////////////////////////////////////////////////////////////////
            '    날짜설명
            '/////////////////////////////////////////////////////////////////////////////////////
            Label_Day_COMMENT(I) = New System.Windows.Forms.Label
            Panel1.Controls.Add(Label_Day_COMMENT(I))
            With Label_Day_COMMENT(I)
                .BackColor = Label_Day(I).BackColor
                .ForeColor = Color.Blue
                .Font = New System.Drawing.Font("바탕체", 9, Drawing.FontStyle.Regular)
                .Cursor = Cursors.Hand
                ' Placed 50 px right of the cell's left edge in a 19 px strip; BringToFront keeps
                ' it above the day label.
                .Location = New Point(Label_Day(I).Location.X + 50, LocationY + 1)
                .Size = New Point(CELL_Width - 52, 19)
                .Tag = I.ToString
                .AutoSize = False
                .TabIndex = 0
                .Visible = True
                .Name = I.ToString
                ' This placeholder stays until DATA_Schedule_Clear or DAY_COMMENT_SET replaces it,
                ' since DATE_REFRESH doesn't touch comment text.
                .Text = "test " & I.ToString
                .TextAlign = ContentAlignment.MiddleRight
                ToolTip1.SetToolTip(Label_Day_COMMENT(I), Label_Day(I).Location.ToString & vbCrLf & _
                                   Label_Day_COMMENT(I).Location.ToString & vbCrLf & _
                                  Label_Day(I).Size.ToString & vbCrLf & _
                                    Label_Day_COMMENT(I).Size.ToString)
                .BringToFront()

            End With
            '           --------------------------------------------------------------------------------
            AddHandler Label_Day_COMMENT(I).Click, AddressOf Label_Day_COMMENT_Click

        Next
        ' Draws the first month; no schedule data exists yet, so no clear follows.
        DATE_REFRESH()
    End Sub
    ''' <summary>
    ''' Redraws header and grid for YEAR and MONTH without touching schedule text, which callers
    ''' clear afterwards.
    ''' </summary>
    Public Sub DATE_REFRESH()
        Dim BCOLOR_T, FCOLOR_T As Color
        YM_MASTER.Text = YEAR.ToString & " / " & MONTH.ToString
        ' The 1st is built from text, so the culture must parse year-month-day.
        Date_T = YEAR.ToString & "-" & MONTH.ToString & "-" & 1
        ' Weekday runs 1 for Sunday to 7 for Saturday, and backing up WEEKDAY-1 days reaches the
        ' grid's Sunday: 1 March 2024 is a Friday, 6, so the grid starts 25 February.
        WEEKDAY = DatePart(DateInterval.Weekday, Date_T, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Date_T = Date_T.AddDays(-(WEEKDAY - 1))
        First_Date = Left(Date_T.ToString, 10)
        With MonthYear(0)
            .Name = "PreMonth"
            .AutoSize = True
            If MONTH = 1 Then
                .Text = "12월◀"
                ToolTip1.SetToolTip(MonthYear(0), "12월로 이동합니다.")
            Else
                .Text = MONTH - 1 & "월◀"
                ToolTip1.SetToolTip(MonthYear(0), MONTH - 1 & "월로 이동합니다.")
            End If
            ' Buttons are chained left to right on the header's bottom edge, each at the previous
            ' one's right side.
            .Location = New Point(0, Head_Height - .Height - 2)
            .Tag = "0"
        End With
        With MonthYear(1)
            .Name = "NextMonth"
            If MONTH = 12 Then
                .Text = "1월▶"
                ToolTip1.SetToolTip(MonthYear(1), "1월로 이동합니다.")
            Else
                .Text = MONTH + 1 & "월▶"
                ToolTip1.SetToolTip(MonthYear(1), MONTH + 1 & "월로 이동합니다.")
            End If

            .Location = New Point(MonthYear(0).Location.X + MonthYear(0).Size.Width, MonthYear(0).Location.Y)
            .Tag = "1"
            .AutoSize = True
        End With
        With MonthYear(2)
            .Name = "PreYear"
            .Text = YEAR + 1 & "년▲"
            .Location = New Point(MonthYear(1).Location.X + MonthYear(1).Size.Width, MonthYear(1).Location.Y)

            .Tag = "2"
            .AutoSize = True
            ToolTip1.SetToolTip(MonthYear(2), YEAR + 1 & "년도로 이동합니다.")
        End With
        With MonthYear(3)
            .Name = "NextYear"
            .Text = YEAR - 1 & "년▼"
            .Location = New Point(MonthYear(2).Location.X + MonthYear(2).Size.Width, MonthYear(2).Location.Y)
            .Tag = "3"
            .AutoSize = True
            ToolTip1.SetToolTip(MonthYear(3), YEAR - 1 & "년도로 이동합니다.")
        End With
        With LeapToday
            .Name = "LeapYear"
            ' Always today's lunar date, whatever month is shown.
            .Text = "음:" & LeapYear(Left(Now.ToString, 10))
            .Font = New Font("바탕체", 11, FontStyle.Bold)
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            ' The lunar label sits one cell width from the panel's right edge, and the today
            ' button is placed just left of it.
            .Location = New Point(Panel1.Size.Width - CELL_SIZE.Width / 7, MonthYear(2).Location.Y + (MonthYear(2).Height - .Height))
            .Size = MonthYear(4).Size
            .Tag = "5"
            .ForeColor = Color.Brown
        End With
        With MonthYear(4)
            .Name = "오늘"
            .Text = Left(Now.ToString, 10)
            .AutoSize = True
            .Location = New Point(LeapToday.Location.X - MonthYear(4).Width, MonthYear(2).Location.Y)
            .Tag = "4"
            ToolTip1.SetToolTip(MonthYear(4), "오늘로 이동합니다.")
        End With
        ' The selection is reset and set again only if today is found among the shown month's days
        ' below.
        NOW_CELL_NO = -1
        OLD_CELL_NO = -1
        ' MAX_WEEK counts the rows shown, one per row start reached.
        MAX_WEEK = 0
        For I = 0 To 41
            ' Last_Date follows the loop, so after an early stop it holds the first hidden date.
            Last_Date = Left(Date_T.ToString, 10)
            ' Cells hidden for an earlier month are shown again before the stop test.
            Label_Day(I).Visible = True
            ' Stops at a row start past the fourth row whose first day is already next month,
            ' hiding it and all later cells: February 2015, starting Sunday with 28 days, stops at
            ' cell 28 with four rows, while a 31-day month starting Saturday uses all six.
            If I Mod 7 = 0 And (Date_T.Month = MONTH + 1 Or (Date_T.Month = 1 And MONTH = 12)) And I > 27 Then
                ' Truncate(I/6) is 4 at cell 28 and 5 at cell 35, matching the rows kept.
                Panel1.Size = New Point(Panel1.Size.Width, Head_Height + (CELL_SIZE.Height / ROW_MAX * Math.Truncate(I / ROW_MAX)) + 4)
                For J = I To 41
                    Label_Day(J).Visible = False
                Next
                Exit For
            End If
            ' At each row's last cell the panel grows to include that row: Truncate(I/6) gives 1,
            ' 2 up to 6 for cells 6, 13 up to 41.
            If I Mod 7 = 6 Then
                Panel1.Size = New Point(Panel1.Size.Width, Head_Height + (CELL_SIZE.Height / ROW_MAX * Math.Truncate(I / ROW_MAX)) + 4)
            End If
            If I Mod 7 = 0 Then MAX_WEEK += 1
            '=============================================================
            '   현재 달력의 달이면 링크
            '   전달 다음달은 툴팁의 속성값을 변경
            '=============================================================
            If Date_T.Month = MONTH Then
                Label_Day(I).Text = Date_T.Day.ToString
                BCOLOR_T = BCOLOR_NOW
                FCOLOR_T = FCOLOR_NOW
                ' Today is marked only among the shown month's own days, and its colours become
                ' the ones restored when another cell is selected.
                If Date_T.Day = Now.Day And Date_T.Month = Now.Month And Date_T.Year = Now.Year Then
                    NOW_CELL_NO = I
                    OLD_CELL_NO = I
                    BCOLOR_T = BCOLOR_NOW_DAY
                    BCOLOR_OLD = BCOLOR_T
                    FCOLOR_OLD = FCOLOR_T
                End If
            Else
                ' Neighbouring-month days show month/day, e.g. 2/25, with the previous or next
                ' month colours.
                If Date_T.Month = MONTH - 1 Or (Date_T.Month = 12 And MONTH = 1) Then
                    Label_Day(I).Text = Date_T.Month.ToString & "/" & Date_T.Day.ToString
                    BCOLOR_T = BCOLOR_PREV
                    FCOLOR_T = FCOLOR_PREV
                Else
                    Label_Day(I).Text = Date_T.Month.ToString & "/" & Date_T.Day.ToString
                    BCOLOR_T = BCOLOR_NEXT
                    FCOLOR_T = FCOLOR_NEXT
                End If


            End If
            '-------------------------------------------------------------------------------------
            '   토요일/일요일 날자
            '----------------------------------------------------------------------------------------
            If I Mod 7 = 0 Then
                ' Column 0 is Sunday in red and column 6 Saturday in blue, overriding the month
                ' text colour.
                FCOLOR_T = Color.Red
            ElseIf I Mod 7 = 6 Then
                FCOLOR_T = Color.Blue
            End If
            Label_Day(I).BackColor = BCOLOR_T
            Label_Day(I).ForeColor = FCOLOR_T
            Label_Day_COMMENT(I).BackColor = Label_Day(I).BackColor

            Dim LeapDate_T As String = LeapYear(Left(Date_T.ToString, 10))
            ' Tag becomes yyyy-MM-dd(음 plus the lunar date), the text that clicks, NOW_CELL_GET
            ' and the tooltips read.
            Label_Day(I).Tag = Left(Date_T.ToString, 10) & "(음" & LeapDate_T & ")"
            ToolTip1.SetToolTip(Label_Day(I), Label_Day(I).Tag)
            Date_T = Date_T.AddDays(1)
            ' Schedule labels get the cell background but black text; DATA_Schedule sets their own
            ' colour.
            FCOLOR_T = Color.Black
            For J = 0 To Schedule_MAX - 1
                Schedule(I, J).BackColor = BCOLOR_T
                Schedule(I, J).ForeColor = FCOLOR_T
                ToolTip2.SetToolTip(Schedule(I, J), "")
                Schedule(I, J).Visible = False
                ' Visibility follows each label's current text; after navigation the clear that
                ' follows hides them all.
                Select Case Schedule(I, J).Text
                    Case ""
                        ToolTip2.SetToolTip(Schedule(I, J), "")
                        Schedule(I, J).Visible = False
                    Case Else
                        ToolTip2.SetToolTip(Schedule(I, J), Schedule(I, J).Text)
                        Schedule(I, J).Visible = True
                End Select
            Next

        Next
        ' With all 42 cells shown Last_Date is still the last cell; Date_T is then the first date
        ' past the grid (after an early stop it equals Last_Date), so Back_Last_Date always gives
        ' the last visible day.
        Last_Date = Left(Date_T.ToString, 10)

    End Sub
End Class
End Namespace
