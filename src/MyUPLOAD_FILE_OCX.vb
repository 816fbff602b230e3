''' <summary>
''' Manages the attachment list for one record, keyed by a file type, a record number and an
''' optional revision, using a database table of file names and an FTP server that holds the files.
''' The first constructor builds its own panel inside a parent control and reloads the list whenever
''' two supplied text boxes change; the second adopts buttons and a list box the caller already
''' placed. Display methods fill the list from the table. Adding by dialog or drag and drop appends
''' numbered "New File =&gt;" entries whose source paths wait in _UPLOAD_REC until saving uploads
''' them and rewrites the table rows in one transaction. Opening downloads listed files into a local
''' mirror folder and launches them.
''' </summary>
Public Class MyUPLOAD_FILE_OCX
    Inherits System.Object

    ''' <summary>
    ''' Shared state for every method: the record key plus scratch paths and the pending-file arrays
    ''' filled by adding and consumed by saving.
    ''' </summary>
    Public Structure _UPLOAD_RECORD_
        Dim FILE_TYPE As String
        Dim FILE_NO As String
        ''' <summary>
        ''' Kept as text; queries compare it with the stored column and Val turns it into a number
        ''' where a count is needed.
        ''' </summary>
        Dim REVISION As String

        Dim 첨부화일_PATH As String
        Dim 첨부화일_PATH_FTP As String
        ''' <summary>
        ''' Reused as scratch: the full local path while downloading, and the stored name while
        ''' saving.
        ''' </summary>
        Dim 첨부화일_FILE_NAME As String
        Dim 첨부화일_FILE_NAME_FTP As String
        ''' <summary>
        ''' Full source paths of files added but not yet saved; a list entry labelled "3 New File
        ''' =&gt; x" uses index 2 here.
        ''' </summary>
        Dim 첨부화일_FILE_NAME_ADD() As String
        ''' <summary>
        ''' Bare file names parallel to the array above, always resized together so the same index
        ''' refers to the same file.
        ''' </summary>
        Dim 첨부화일_FILE_NAME_ADD_NAME() As String
    End Structure
    Public _UPLOAD_REC As _UPLOAD_RECORD_

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BT_첨부폴더 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일삭제 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일저장 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일추가 As System.Windows.Forms.Button
    Friend WithEvents BT_전체열기 As System.Windows.Forms.Button
    Friend WithEvents LB_첨부화일 As System.Windows.Forms.ListBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TB_TEXT_BOX As System.Windows.Forms.TextBox
    Friend WithEvents TB_TEXT_REVISION As System.Windows.Forms.TextBox
    Friend WithEvents Labe__첨부 As System.Windows.Forms.Label
    ''' <summary>
    ''' Receives the control passed to the first constructor; InitializeComponent adds Panel1 to it.
    ''' </summary>
    Private ParentCtl As System.Windows.Forms.Panel

    ''' <summary>
    ''' Assigning the WithEvents text boxes wires their TextChanged handler, so later edits reload
    ''' the list.
    ''' </summary>
    Public Sub New(ByVal ParentCtl As System.Windows.Forms.Control, ByVal FILE_TYPE As String, ByVal TEXT_BOX As TextBox, Optional ByVal TEXT_BOX_REVISION As TextBox = Nothing, Optional ByVal TITLE As String = "")
        Me.TB_TEXT_BOX = TEXT_BOX
        Me.TB_TEXT_REVISION = TEXT_BOX_REVISION
        Me._UPLOAD_REC.FILE_TYPE = FILE_TYPE
        ' Must come before InitializeComponent, which adds the new panel to this control.
        Me.ParentCtl = ParentCtl
        InitializeComponent()

        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        ToolTip1.SetToolTip(Me.LB_첨부화일, "Drag & Drop 으로 추가 가능합니다.")
        ToolTip1.SetToolTip(Me.BT_첨부화일추가, "첨부화일을 추가합니다.")
        ToolTip1.SetToolTip(Me.BT_첨부폴더, "첨부폴더를 탐색기로 확인합니다.")
        ToolTip1.SetToolTip(Me.BT_첨부화일삭제, "첨부화일을 삭제 저장합니다.")
        ToolTip1.SetToolTip(Me.BT_첨부화일저장, "첨부화일을 신규 추가후에 DB에 저장합니다.")
        ToolTip1.SetToolTip(Me.BT_전체열기, "첨부화일 전체를 해당프로그램으로 열어봅니다.")
        ToolTip1.SetToolTip(Me.LB_첨부화일, "OPEN => 더블클릭" & vbCrLf & "Drag & Drop 으로 추가 가능합니다.")


        ' An empty title falls back to the file type followed by a fixed suffix.
        If TITLE = "" Then
            Me.Labe__첨부.Text = Me._UPLOAD_REC.FILE_TYPE & " 첨부화일관리"
        Else
            Me.Labe__첨부.Text = TITLE
        End If

        ' Stretches the list box from its left offset of 150 to the parent's right edge, so a
        ' 600-wide parent gives a 450-wide list.
        Me.LB_첨부화일.Width = ParentCtl.Width - Me.LB_첨부화일.Location.X
    End Sub

    #Region "Windows 폼 디자이너에 필요합니다."

    Private Sub InitializeComponent()

        Me.LB_첨부화일 = New System.Windows.Forms.ListBox()
        Me.LB_첨부화일.AllowDrop = True
        Me.LB_첨부화일.FormattingEnabled = True
        Me.LB_첨부화일.ItemHeight = 12
        Me.LB_첨부화일.Location = New System.Drawing.Point(150, 24)
        Me.LB_첨부화일.Name = "LB_첨부화일"
        Me.LB_첨부화일.Size = New System.Drawing.Size(430, 150)
        Me.LB_첨부화일.TabIndex = 265
        '
        'BT_첨부폴더
        '
        Me.BT_첨부폴더 = New System.Windows.Forms.Button()
        Me.BT_첨부폴더.ForeColor = System.Drawing.Color.Red
        Me.BT_첨부폴더.Location = New System.Drawing.Point(5, 112)
        Me.BT_첨부폴더.Name = "첨부폴더열기"
        Me.BT_첨부폴더.Size = New System.Drawing.Size(100, 28)
        Me.BT_첨부폴더.TabIndex = 267
        Me.BT_첨부폴더.TabStop = False
        Me.BT_첨부폴더.Text = "첨부폴더열기"
        Me.BT_첨부폴더.UseVisualStyleBackColor = True
        '
        'BT_첨부화일삭제
        '
        Me.BT_첨부화일삭제 = New System.Windows.Forms.Button()
        Me.BT_첨부화일삭제.ForeColor = System.Drawing.Color.Red
        Me.BT_첨부화일삭제.Location = New System.Drawing.Point(5, 142)
        Me.BT_첨부화일삭제.Name = "첨부화일삭제"
        Me.BT_첨부화일삭제.Size = New System.Drawing.Size(100, 28)
        Me.BT_첨부화일삭제.TabIndex = 266
        Me.BT_첨부화일삭제.TabStop = False
        Me.BT_첨부화일삭제.Text = "첨부화일삭제"
        Me.BT_첨부화일삭제.UseVisualStyleBackColor = True
        '
        'BT_첨부화일저장
        '
        Me.BT_첨부화일저장 = New System.Windows.Forms.Button()
        Me.BT_첨부화일저장.ForeColor = System.Drawing.Color.Blue
        Me.BT_첨부화일저장.Location = New System.Drawing.Point(5, 52)
        Me.BT_첨부화일저장.Name = "첨부화일등록"
        Me.BT_첨부화일저장.Size = New System.Drawing.Size(100, 28)
        Me.BT_첨부화일저장.TabIndex = 264
        Me.BT_첨부화일저장.TabStop = False
        Me.BT_첨부화일저장.Text = "첨부화일등록"
        Me.BT_첨부화일저장.UseVisualStyleBackColor = True
        '
        'BT_첨부화일추가
        '
        Me.BT_첨부화일추가 = New System.Windows.Forms.Button()
        Me.BT_첨부화일추가.ForeColor = System.Drawing.Color.Blue
        Me.BT_첨부화일추가.Location = New System.Drawing.Point(5, 22)
        Me.BT_첨부화일추가.Name = "화일추가"
        Me.BT_첨부화일추가.Size = New System.Drawing.Size(100, 28)
        Me.BT_첨부화일추가.TabIndex = 262
        Me.BT_첨부화일추가.TabStop = False
        Me.BT_첨부화일추가.Text = "화일추가"
        Me.BT_첨부화일추가.UseVisualStyleBackColor = True
        '
        'BT_전체열기
        '
        Me.BT_전체열기 = New System.Windows.Forms.Button()
        Me.BT_전체열기.ForeColor = System.Drawing.Color.Blue
        Me.BT_전체열기.Location = New System.Drawing.Point(5, 82)
        Me.BT_전체열기.Name = "전체열기"
        Me.BT_전체열기.Size = New System.Drawing.Size(100, 28)
        Me.BT_전체열기.TabIndex = 263
        Me.BT_전체열기.TabStop = False
        Me.BT_전체열기.Text = "전체열기"
        Me.BT_전체열기.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Labe__첨부
        '
        Me.Labe__첨부 = New System.Windows.Forms.Label()
        Me.Labe__첨부.ForeColor = System.Drawing.Color.Blue
        Me.Labe__첨부.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Labe__첨부.Location = New System.Drawing.Point(150, 2)
        Me.Labe__첨부.Name = "__첨부"
        Me.Labe__첨부.Size = New System.Drawing.Size(220, 21)
        Me.Labe__첨부.TabIndex = 261
        Me.Labe__첨부.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.Controls.Add(Me.BT_첨부화일추가)
        Me.Panel1.Controls.Add(Me.LB_첨부화일)
        Me.Panel1.Controls.Add(Me.Labe__첨부)
        Me.Panel1.Controls.Add(Me.BT_전체열기)
        Me.Panel1.Controls.Add(Me.BT_첨부화일저장)
        Me.Panel1.Controls.Add(Me.BT_첨부화일삭제)
        Me.Panel1.Controls.Add(Me.BT_첨부폴더)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 100)
        Me.Panel1.TabIndex = 130
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ParentCTL
        '
        ParentCtl.Controls.Add(Me.Panel1)

    End Sub

    #End Region

    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Uses controls already on the caller's form; assigning them to the WithEvents fields attaches
    ''' this class's click, double-click and drag handlers. The text boxes are not set here, so the
    ''' TextChanged reload is not wired and the caller must call _UPLOAD_첨부화일_DISP itself.
    ''' </summary>
    Public Sub New(ByVal FILE_TYPE As String, _
                       ByVal 첨부화일추가 As System.Windows.Forms.Button, ByVal 첨부폴더 As System.Windows.Forms.Button, _
                       ByVal 첨부화일삭제 As System.Windows.Forms.Button, ByVal 첨부화일저장 As System.Windows.Forms.Button, _
                       ByVal 전체열기 As System.Windows.Forms.Button, ByVal 첨부화일 As System.Windows.Forms.ListBox, ByVal OpenFile As OpenFileDialog, Optional ByVal TITLE As String = "")

        Me._UPLOAD_REC.FILE_TYPE = FILE_TYPE
        Me.BT_첨부화일추가 = 첨부화일추가
        Me.BT_첨부폴더 = 첨부폴더
        Me.BT_첨부화일삭제 = 첨부화일삭제
        Me.BT_첨부화일저장 = 첨부화일저장
        Me.BT_전체열기 = 전체열기
        Me.LB_첨부화일 = 첨부화일
        Me.OpenFileDialog1 = OpenFile

        ' Needed so the DragDrop and DragOver handlers receive dropped files.
        Me.LB_첨부화일.AllowDrop = True
        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        ToolTip1.SetToolTip(Me.LB_첨부화일, "Drag & Drop 으로 추가 가능합니다.")
        ToolTip1.SetToolTip(Me.BT_첨부화일추가, "첨부화일을 추가합니다.")
        ToolTip1.SetToolTip(Me.BT_첨부폴더, "첨부폴더를 탐색기로 확인합니다.")
        ToolTip1.SetToolTip(Me.BT_첨부화일삭제, "첨부화일을 삭제 저장합니다.")
        ToolTip1.SetToolTip(Me.BT_첨부화일저장, "첨부화일을 신규 추가후에 DB에 저장합니다.")
        ToolTip1.SetToolTip(Me.BT_전체열기, "첨부화일을 전체를 해당프로그램으로 열어봅니다.")


        ' Guarded because this constructor does not create the label.
        If Me.Labe__첨부 IsNot Nothing Then
            If TITLE = "" Then
                Me.Labe__첨부.Text = Me._UPLOAD_REC.FILE_TYPE
            Else
                Me.Labe__첨부.Text = TITLE
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the distinct file names for the record into the list, selects the first one, and drops
    ''' any pending unsaved additions.
    ''' </summary>
    Public Sub _UPLOAD_첨부화일_DISP(ByVal FILE_NO As String, Optional ByVal REVISION As String = "")
        Me._UPLOAD_REC.FILE_NO = FILE_NO
        Me._UPLOAD_REC.REVISION = REVISION

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim data_reader As System.Data.OleDb.OleDbDataReader
        Dim SQL As String
        Dim INT As Integer

        ' With no revision, only rows whose revision compares at or below '00' are shown; with
        ' two-digit text such as '02', rows tagged '00', '01' and '02' are all listed.
        If Me._UPLOAD_REC.REVISION = "" Then
            SQL = "SELECT DISTINCT FILE_NAME FROM " & TABLE_SYSTEM_UPLOAD_FILE_T & " WHERE FILE_TYPE = ? and [FILE_NO] = ? AND [REVISION] <= '00' ORDER BY FILE_NAME"
        Else
            SQL = "SELECT DISTINCT FILE_NAME FROM " & TABLE_SYSTEM_UPLOAD_FILE_T & " WHERE FILE_TYPE = ? and [FILE_NO] = ? AND [REVISION] <= ? ORDER BY FILE_NAME"
        End If
        cmd = New System.Data.OleDb.OleDbCommand(SQL, SQL_CON)
        cmd.Parameters.AddWithValue("@FILE_TYPE", If(Me._UPLOAD_REC.FILE_TYPE, ""))
        cmd.Parameters.AddWithValue("@FILE_NO", If(Me._UPLOAD_REC.FILE_NO, ""))
        ' OleDb parameters are positional, so the third value is added only when the query has a
        ' third placeholder.
        If Me._UPLOAD_REC.REVISION <> "" Then cmd.Parameters.AddWithValue("@REVISION", Me._UPLOAD_REC.REVISION)
        data_reader = cmd.ExecuteReader()
        INT = 0

        ' Cleared before filling, so pending "New File" entries disappear along with the arrays
        ' reset below.
        Me.LB_첨부화일.Items.Clear()
        Do Until data_reader.Read = False
            Me.LB_첨부화일.Items.Add(data_reader("FILE_NAME"))
        Loop
        data_reader.Close()

        If Me.LB_첨부화일.Items.Count > 0 Then Me.LB_첨부화일.SelectedIndex() = 0
        ' Resetting to Nothing makes the next add start numbering again at 1.
        Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD = Nothing
        Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME = Nothing


    End Sub
    ''' <summary>
    ''' Same as _UPLOAD_첨부화일_DISP, but the key comes from the text boxes, and an empty revision
    ''' applies no revision filter at all.
    ''' </summary>
    Public Sub _UPLOAD_첨부화일_DISP_()
        Me._UPLOAD_REC.FILE_NO = TB_TEXT_BOX.Text
        If TB_TEXT_REVISION Is Nothing Then
            Me._UPLOAD_REC.REVISION = ""
        Else
            Me._UPLOAD_REC.REVISION = TB_TEXT_REVISION.Text
        End If

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim data_reader As System.Data.OleDb.OleDbDataReader
        Dim SQL As String
        Dim INT As Integer

        If Me._UPLOAD_REC.REVISION = "" Then
            SQL = "SELECT DISTINCT FILE_NAME FROM " & TABLE_SYSTEM_UPLOAD_FILE_T & " WHERE FILE_TYPE = ? and [FILE_NO] = ?  ORDER BY FILE_NAME"
        Else
            SQL = "SELECT DISTINCT FILE_NAME FROM " & TABLE_SYSTEM_UPLOAD_FILE_T & " WHERE FILE_TYPE = ? and [FILE_NO] = ? AND [REVISION] <= ? ORDER BY FILE_NAME"
        End If
        cmd = New System.Data.OleDb.OleDbCommand(SQL, SQL_CON)
        cmd.Parameters.AddWithValue("@FILE_TYPE", If(Me._UPLOAD_REC.FILE_TYPE, ""))
        cmd.Parameters.AddWithValue("@FILE_NO", If(Me._UPLOAD_REC.FILE_NO, ""))
        If Me._UPLOAD_REC.REVISION <> "" Then cmd.Parameters.AddWithValue("@REVISION", Me._UPLOAD_REC.REVISION)
        data_reader = cmd.ExecuteReader()
        INT = 0

        Me.LB_첨부화일.Items.Clear()
        Do Until data_reader.Read = False
            Me.LB_첨부화일.Items.Add(data_reader("FILE_NAME"))
        Loop
        data_reader.Close()

        If Me.LB_첨부화일.Items.Count > 0 Then Me.LB_첨부화일.SelectedIndex() = 0
        Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD = Nothing
        Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME = Nothing


    End Sub
    ''' <summary>
    ''' Builds the local mirror folder and the FTP folder for the current record. FILE_NO must have
    ''' at least four characters, or Substring throws. Example: type "DWG" and number "AB12-077"
    ''' give App_Path\DOC\UPLOAD\DWG\AB12\AB12-077 locally and a path ending in
    ''' UPLOAD/DWG/AB12/AB12-077 on FTP.
    ''' </summary>
    Public Sub GET_첨부화일_PATH(Optional ByVal REVISION_NO As String = "")
        Me._UPLOAD_REC.첨부화일_PATH = App_Path & "\DOC\UPLOAD\" & Me._UPLOAD_REC.FILE_TYPE & "\" & Me._UPLOAD_REC.FILE_NO.Substring(0, 4) & "\" & Me._UPLOAD_REC.FILE_NO
        Me._UPLOAD_REC.첨부화일_PATH_FTP = "DORRERIX_FAN\UPLOAD\" & Me._UPLOAD_REC.FILE_TYPE & "\" & Me._UPLOAD_REC.FILE_NO.Substring(0, 4) & "\" & Me._UPLOAD_REC.FILE_NO
        ' FTP paths use forward slashes, so the backslash-built path is converted.
        Me._UPLOAD_REC.첨부화일_PATH_FTP = Me._UPLOAD_REC.첨부화일_PATH_FTP.Replace("\", "/")
    End Sub
    Public Sub _UPLOAD_첨부화일저장()
        ' On success execution falls through to ERROR_ with Err.Number 0, which only restores the
        ' cursor.
        On Error GoTo ERROR_
        Dim OLD_CURSOR As Cursor = Cursor.Current

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim INT As Integer
        Dim SQL As String
        Dim SQL_ADD As String
        Dim LOCAL_FILE_NAME As String = ""
        Dim TX As System.Data.OleDb.OleDbTransaction = Nothing

        Cursor.Current = Cursors.WaitCursor

        ' Only the prefix is built here; each row appends its SEQ_NO literal and the FILE_NAME
        ' placeholder inside the loop.
        SQL = "INSERT INTO " & TABLE_SYSTEM_UPLOAD_FILE_T & " ([FILE_TYPE], [FILE_NO], [REVISION], [SEQ_NO],[FILE_NAME])  Values  ("
        SQL = SQL & " ?, "
        SQL = SQL & " ?, "
        SQL = SQL & " ?, "

        Call GET_첨부화일_PATH(Val(Me._UPLOAD_REC.REVISION))

        My.Computer.FileSystem.CreateDirectory(App_Path & "\DOC\UPLOAD")
        My.Computer.FileSystem.CreateDirectory(Me._UPLOAD_REC.첨부화일_PATH)

        ' Deleting the revision's rows and reinserting the whole list in one transaction makes the
        ' table match the list box exactly, including removals.
        TX = SQL_CON.BeginTransaction()
        SQL_ADD = "DELETE FROM " & TABLE_SYSTEM_UPLOAD_FILE_T & " WHERE FILE_TYPE = ? and [FILE_NO] = ? AND [REVISION] = ? "
        cmd = New System.Data.OleDb.OleDbCommand(SQL_ADD, SQL_CON)
        cmd.Transaction = TX
        cmd.Parameters.AddWithValue("@FILE_TYPE", If(Me._UPLOAD_REC.FILE_TYPE, ""))
        cmd.Parameters.AddWithValue("@FILE_NO", If(Me._UPLOAD_REC.FILE_NO, ""))
        cmd.Parameters.AddWithValue("@REVISION", If(Me._UPLOAD_REC.REVISION, ""))
        cmd.ExecuteNonQuery()

        ' SEQ_NO is the list position, so rows are numbered 0, 1, 2 in display order.
        For INT = 0 To Me.LB_첨부화일.Items.Count - 1
            SQL_ADD = SQL
            SQL_ADD = SQL_ADD & " " & INT & ", "
            Me._UPLOAD_REC.첨부화일_FILE_NAME = Me.LB_첨부화일.Items(INT).ToString
            '이름에 New File => 이 포함된것이 신규화일임
            If Me.LB_첨부화일.Items(INT).ToString.Contains("New File =>") Then
                ' Val reads the leading number of the entry label, so "2 New File => a.pdf" gives
                ' 2 and index 1 in the pending arrays.
                Me._UPLOAD_REC.첨부화일_FILE_NAME = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(Val(Me.LB_첨부화일.Items(INT).ToString) - 1)
                Me._UPLOAD_REC.첨부화일_FILE_NAME_FTP = Me._UPLOAD_REC.첨부화일_PATH_FTP + "/" + Me._UPLOAD_REC.첨부화일_FILE_NAME
                ' Prefix is year, two-digit month and day, an underscore, two-digit hour and
                ' minute, and another underscore, so files saved in different minutes with the
                ' same name get distinct stored names.
                Dim FILE_PREFIX As String = CStr(Now.Year) + Format(Now.Month, "00") + Format(Now.Day, "00") + "_" + Format(Now.Hour, "00") + Format(Now.Minute, "00") + "_"
                ' For revision "03" Val gives 3, so "_03_" is appended after the time stamp.
                If Val(Me._UPLOAD_REC.REVISION) > 0 Then FILE_PREFIX = FILE_PREFIX + "_" + Me._UPLOAD_REC.REVISION + "_"
                LOCAL_FILE_NAME = Me._UPLOAD_REC.첨부화일_PATH + "\" + FILE_PREFIX + Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(Val(Me.LB_첨부화일.Items(INT).ToString) - 1)
                Me._UPLOAD_REC.첨부화일_FILE_NAME_FTP = Me._UPLOAD_REC.첨부화일_PATH_FTP + "/" + FILE_PREFIX + Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(Val(Me.LB_첨부화일.Items(INT).ToString) - 1)

                Dim FTP As New FTPclient(FTPSITE, FTP_USER, FTP_PW)
                ' Uploads from the original local source path straight to the prefixed FTP name.
                FTP.Upload(Me._UPLOAD_REC.첨부화일_FILE_NAME, Me._UPLOAD_REC.첨부화일_FILE_NAME_FTP)
                ' The stored name is the prefixed bare name, which is what later downloads append
                ' to the record folder.
                Me._UPLOAD_REC.첨부화일_FILE_NAME = FILE_PREFIX + Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(Val(Me.LB_첨부화일.Items(INT).ToString) - 1)


            End If
            ' Existing entries reach here unchanged and are reinserted under their current list
            ' text.
            SQL_ADD = SQL_ADD & " ? ) "
            cmd = New System.Data.OleDb.OleDbCommand(SQL_ADD, SQL_CON)
            cmd.Transaction = TX
            cmd.Parameters.AddWithValue("@FILE_TYPE", If(Me._UPLOAD_REC.FILE_TYPE, ""))
            cmd.Parameters.AddWithValue("@FILE_NO", If(Me._UPLOAD_REC.FILE_NO, ""))
            cmd.Parameters.AddWithValue("@REVISION", If(Me._UPLOAD_REC.REVISION, ""))
            cmd.Parameters.AddWithValue("@FILE_NAME", If(Me._UPLOAD_REC.첨부화일_FILE_NAME, ""))
            cmd.ExecuteNonQuery()

        Next


        TX.Commit()
        TX = Nothing

        ' Reloading replaces the "New File" labels with stored names and clears the pending
        ' arrays.
        Call _UPLOAD_첨부화일_DISP(Me._UPLOAD_REC.FILE_NO, Me._UPLOAD_REC.REVISION)
        Cursor.Current = OLD_CURSOR
        MY_MSG_BOX("첨부화일 등록이 완료되었습니다.")

' Rolls back only when a failure happened before Commit, since TX is set to Nothing after
' committing.
ERROR_:
        Cursor.Current = OLD_CURSOR
        If Err.Number Then
            If TX IsNot Nothing Then TX.Rollback()
            MY_MSG_BOX("첨부화일 등록 오류")
        End If

    End Sub
    ''' <summary>
    ''' Removes the selected entry from the list and then saves, so the table loses that row; this
    ''' code touches no file on disk or FTP.
    ''' </summary>
    Public Sub _UPLOAD_첨부화일삭제()
        Dim INT As Integer

        If Me.LB_첨부화일.Items.Count <= 0 Then Return

        If MY_MSG_BOX("선택하신 첨부화일을 삭제하시겠습니까?" & vbCrLf & "실제 화일은 지우지 않습니다." _
                      , MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return

        ' Remembered so the selection can stay on the same position, or move to the new last entry
        ' when the last one was removed.
        INT = Me.LB_첨부화일.SelectedIndex
        Me.LB_첨부화일.Items.RemoveAt(Me.LB_첨부화일.SelectedIndex)

        If Me.LB_첨부화일.Items.Count > 0 Then
            If INT >= Me.LB_첨부화일.Items.Count Then
                Me.LB_첨부화일.SelectedIndex() = Me.LB_첨부화일.Items.Count - 1
            Else
                Me.LB_첨부화일.SelectedIndex() = INT
            End If
        End If

        Call _UPLOAD_첨부화일저장()
    End Sub
    ''' <summary>
    ''' Downloads every listed stored file without opening it, then opens the local record folder in
    ''' the shell.
    ''' </summary>
    Public Sub _UPLOAD_첨부폴더()
        Dim INT As Integer

        If Me.LB_첨부화일.Items.Count <= 0 Then Return

        Call GET_첨부화일_PATH()

        For INT = 0 To Me.LB_첨부화일.Items.Count - 1
            Call _UPLOAD_LB_첨부화일(INT, False)
        Next

        System.Diagnostics.Process.Start(Me._UPLOAD_REC.첨부화일_PATH)

    End Sub
    ''' <summary>
    ''' Appends files picked in a multi-select dialog as numbered pending entries; nothing is
    ''' uploaded until saving.
    ''' </summary>
    Public Sub _UPLOAD_첨부화일추가()
        On Error GoTo ERROR_
      
        OpenFileDialog1.FileName = "*.*" '기본 파일명
        OpenFileDialog1.DefaultExt = "*.*" '기본 확장자명
        OpenFileDialog1.Filter = "*.*|*.*" '대화상자 확장뿌분 기능 - 찾는 파일 형식을 선택
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim INT As Integer
            Dim PREV_CNT As Integer
            Dim 첨부화일_FILE_NAME_ADD() As Object
            Dim i, j As Integer
            ' First batch: arrays are sized to the selection and numbering starts at 1.
            If Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD Is Nothing Then
                ReDim Preserve Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(OpenFileDialog1.FileNames.GetUpperBound(0))
                ReDim Preserve Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(OpenFileDialog1.FileNames.GetUpperBound(0))
                PREV_CNT = 0
            Else
                ' Grows both arrays to old plus new length, using the temporary array first for
                ' paths and then again for names, so the two stay equal in length.
                ReDim Preserve 첨부화일_FILE_NAME_ADD(Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD.Length + OpenFileDialog1.FileNames.Length - 1)
                For i = 0 To Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD.GetUpperBound(0)
                    첨부화일_FILE_NAME_ADD(i) = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(i)
                Next
                ' Count of earlier pending files; new entries continue from it, so with 2 pending
                ' and 3 picked the labels are 3, 4 and 5 at indexes 2 to 4.
                PREV_CNT = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD.GetUpperBound(0) + 1
                ReDim Preserve Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(첨부화일_FILE_NAME_ADD.GetUpperBound(0))
                For i = 0 To PREV_CNT - 1
                    Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(i) = 첨부화일_FILE_NAME_ADD(i)
                Next
                For i = 0 To Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME.GetUpperBound(0)
                    첨부화일_FILE_NAME_ADD(i) = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(i)
                Next
                PREV_CNT = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME.GetUpperBound(0) + 1
                ReDim Preserve Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(첨부화일_FILE_NAME_ADD.GetUpperBound(0))
                For i = 0 To PREV_CNT - 1
                    Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(i) = 첨부화일_FILE_NAME_ADD(i)
                Next
            End If
            For INT = 0 To OpenFileDialog1.FileNames.GetUpperBound(0)
                Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(INT + PREV_CNT) = OpenFileDialog1.FileNames(INT)
            Next
            For INT = 0 To OpenFileDialog1.SafeFileNames.GetUpperBound(0)
                ' The leading number is the one-based index that saving reads back with Val.
                Me.LB_첨부화일.Items.Add((INT + PREV_CNT + 1).ToString & " New File => " & OpenFileDialog1.SafeFileNames(INT))
                Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(INT + PREV_CNT) = OpenFileDialog1.SafeFileNames(INT)
            Next
        End If

' Reached on success as well; a message appears only when an error was raised.
ERROR_:
        If Err.Number Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                       "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Downloads one stored file from FTP into the local record folder and, when VIEW is True,
    ''' opens it with its associated program. ITEM_NO -1 means the currently selected entry. Pending
    ''' "New File" entries are skipped because they are not on the server yet.
    ''' </summary>
    Public Sub _UPLOAD_LB_첨부화일(Optional ByVal ITEM_NO As Integer = -1, Optional ByVal VIEW As Boolean = True)
        Dim T_INT As Integer

        Dim FILE_NAME As String

        If Me.LB_첨부화일.Items.Count <= 0 Then Return

        FILE_NAME = Me.LB_첨부화일.Text
        If ITEM_NO > -1 Then
            FILE_NAME = Me.LB_첨부화일.Items(ITEM_NO).ToString
        End If
        If FILE_NAME.Contains("New File =>") Then Exit Sub

        For T_INT = 0 To Val(Me._UPLOAD_REC.REVISION)

            Call GET_첨부화일_PATH(Format(T_INT, "00"))

            Me._UPLOAD_REC.첨부화일_FILE_NAME = Me._UPLOAD_REC.첨부화일_PATH & "\" & FILE_NAME
            Me._UPLOAD_REC.첨부화일_FILE_NAME_FTP = Me._UPLOAD_REC.첨부화일_PATH_FTP & "/" & FILE_NAME
            ' Stops if the list text resolves outside the record folder, for example a name
            ' containing "..\".
            If Not IS_INSIDE_FOLDER(Me._UPLOAD_REC.첨부화일_PATH, Me._UPLOAD_REC.첨부화일_FILE_NAME) Then Exit Sub
            Dim CUR As Cursor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            My.Computer.FileSystem.CreateDirectory(Me._UPLOAD_REC.첨부화일_PATH)

            Dim FTP As New FTPclient(FTPSITE, FTP_USER, FTP_PW)
            FTP.Download(Me._UPLOAD_REC.첨부화일_FILE_NAME_FTP, Me._UPLOAD_REC.첨부화일_FILE_NAME, True)
            System.Windows.Forms.Cursor.Current = CUR
            ' Opens the file only if the download left it on disk.
            If VIEW = True Then
                If My.Computer.FileSystem.GetFileInfo(Me._UPLOAD_REC.첨부화일_FILE_NAME).Exists = True Then
                    Call System.Diagnostics.Process.Start(Me._UPLOAD_REC.첨부화일_FILE_NAME)
                End If
            End If
            ' The path does not depend on the revision, so one pass covers every revision.
            Exit For
        Next

    End Sub

    ''' <summary>
    ''' Tells whether a path resolves inside a base folder. Invalid paths that make GetFullPath
    ''' throw count as outside.
    ''' </summary>
    Private Function IS_INSIDE_FOLDER(ByVal BASE_PATH As String, ByVal FILE_PATH As String) As Boolean
        Try
            ' The trailing separator stops a sibling such as "C:\a\bc\f" from matching the base
            ' "C:\a\b".
            Dim BASE_FULL As String = System.IO.Path.GetFullPath(BASE_PATH).TrimEnd("\"c, "/"c) & System.IO.Path.DirectorySeparatorChar
            Dim FILE_FULL As String = System.IO.Path.GetFullPath(FILE_PATH)
            Return FILE_FULL.StartsWith(BASE_FULL, StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Downloads and opens every stored entry in turn; pending entries are skipped by
    ''' _UPLOAD_LB_첨부화일.
    ''' </summary>
    Public Sub _UPLOAD_전체열기()
        Dim INT As Integer

        If Me.LB_첨부화일.Items.Count <= 0 Then Return

        Call GET_첨부화일_PATH()

        For INT = 0 To Me.LB_첨부화일.Items.Count - 1
            Call _UPLOAD_LB_첨부화일(INT, True)
        Next
    End Sub

    Private Sub BT_첨부화일추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BT_첨부화일추가.Click
        Call _UPLOAD_첨부화일추가()
    End Sub

    Private Sub BT_첨부화일저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles BT_첨부화일저장.Click
        Call _UPLOAD_첨부화일저장()
    End Sub

    Private Sub BT_전체열기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BT_전체열기.Click
        Call _UPLOAD_전체열기()
    End Sub

    Private Sub BT_첨부폴더_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BT_첨부폴더.Click
        Call _UPLOAD_첨부폴더()
    End Sub

    Private Sub BT_첨부화일삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BT_첨부화일삭제.Click
        Call _UPLOAD_첨부화일삭제()
    End Sub

    Private Sub LB_첨부화일_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles LB_첨부화일.MouseDoubleClick

        ' -1 makes it use the entry under the current selection.
        Call Me._UPLOAD_LB_첨부화일(-1, True)

    End Sub

    ''' <summary>
    ''' Adds dropped files as pending entries, numbered the same way as files added by the dialog;
    ''' dropped folders are ignored.
    ''' </summary>
    Private Sub LB_첨부화일_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles LB_첨부화일.DragDrop

        ' Nothing means the drop carried no file list, so there is nothing to add.
        Dim file As String() = e.Data.GetData(DataFormats.FileDrop, True)
        If file Is Nothing Then Exit Sub
        Dim INT As Integer
        Dim PREV_CNT As Integer
        Dim file_name() As String
        Dim 첨부화일_FILE_NAME_ADD() As Object
        Dim i As Integer

        Dim SAVE_FILE() As String
        Dim INT_ As Integer
        Dim ACNT As Integer = 0

        ReDim SAVE_FILE(file.GetUpperBound(0))

        ' Copies only non-directory paths into SAVE_FILE and counts them in ACNT.
        For INT_ = 0 To file.GetUpperBound(0)
            If (My.Computer.FileSystem.GetFileInfo(file(INT_)).Attributes And IO.FileAttributes.Directory) = IO.FileAttributes.Directory Then
            Else
                SAVE_FILE(ACNT) = file(INT_)
                ACNT = ACNT + 1
            End If
        Next
        '일단 변환
        ReDim file(ACNT - 1)
        ' If every dropped item was a folder, ACNT is 0 and both arrays become empty, so nothing
        ' is listed.
        ReDim file_name(ACNT - 1)
        For INT_ = 0 To file.GetUpperBound(0)
            file(INT_) = SAVE_FILE(INT_)
            file_name(INT_) = My.Computer.FileSystem.GetFileInfo(file(INT_)).Name
        Next

        If Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD Is Nothing Then
            ReDim Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(file.GetUpperBound(0))
            ReDim Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(file.GetUpperBound(0))
            PREV_CNT = 0
        Else
            ' Unlike the dialog path, the ReDim below has no Preserve and clears the array, so the
            ' copy through the temporary array is what keeps earlier pending files.
            ReDim 첨부화일_FILE_NAME_ADD(Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD.Length + file.Length - 1)
            For i = 0 To Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD.GetUpperBound(0)
                첨부화일_FILE_NAME_ADD(i) = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(i)
            Next
            PREV_CNT = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD.GetUpperBound(0) + 1
            ReDim Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(첨부화일_FILE_NAME_ADD.GetUpperBound(0))
            For i = 0 To PREV_CNT - 1
                Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(i) = 첨부화일_FILE_NAME_ADD(i)
            Next
            For i = 0 To Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME.GetUpperBound(0)
                첨부화일_FILE_NAME_ADD(i) = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(i)
            Next
            PREV_CNT = Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME.GetUpperBound(0) + 1
            ReDim Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(첨부화일_FILE_NAME_ADD.GetUpperBound(0))
            For i = 0 To PREV_CNT - 1
                Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(i) = 첨부화일_FILE_NAME_ADD(i)
            Next
        End If
        For INT = 0 To file.GetUpperBound(0)
            Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD(INT + PREV_CNT) = file(INT)
        Next
        For INT = 0 To file.GetUpperBound(0)
            ' Label number is the one-based index read back when saving.
            Me.LB_첨부화일.Items.Add((INT + PREV_CNT + 1).ToString & " New File => " & file_name(INT))
            Me._UPLOAD_REC.첨부화일_FILE_NAME_ADD_NAME(INT + PREV_CNT) = file_name(INT)
        Next
    End Sub

    Private Sub LB_첨부화일_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles LB_첨부화일.DragOver

        Dim INT As Integer

        ' Accepts any drag, so the filtering happens in DragDrop.
        e.Effect = DragDropEffects.All

    End Sub

    ''' <summary>
    ''' Either box changing reloads the list from both boxes, discarding unsaved pending additions.
    ''' </summary>
    Private Sub TB_TEXT_BOX_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _
    TB_TEXT_REVISION.TextChanged, _
    TB_TEXT_BOX.TextChanged

        Call _UPLOAD_첨부화일_DISP_()


    End Sub
End Class
