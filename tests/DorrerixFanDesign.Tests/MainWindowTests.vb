' The main window's menus through their own Click, as the user picks them: each opens its screen
' through Mdi_frm_Show in the main window as the program's start leaves it.
Public Class MainWindowTests

    ' The start: the main window is shown, its login answered as the user does; while it lives,
    ' message boxes (screens that fail on an empty database) are answered with their default button.
    Private Shared Function Start() As _MainForm
        TestDb.Fresh()
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If TypeOf F Is frm_Login Then
                                       F.Controls.Find("tb_UserID", True)(0).Text = "tester"
                                       F.Controls.Find("tb_PWD", True)(0).Text = "pw"
                                       CType(F.Controls.Find("btn_LogIn", True)(0), Button).PerformClick()
                                       Exit For
                                   ElseIf F.Modal AndAlso F.AcceptButton IsNot Nothing Then
                                       F.AcceptButton.PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        T.Start()
        Dim M As New _MainForm
        AddHandler M.Disposed, Sub() T.Dispose()
        M.Show()
        AUTODWG = True
        Return M
    End Function

    Private Shared Sub Click(ByVal NAME As String)
        Item(CType(MainForm.Controls("menuStrip1"), MenuStrip).Items, NAME).PerformClick()
    End Sub

    ' The menu item of that name, at any depth (the items are private to the window).
    Private Shared Function Item(ByVal ITEMS As ToolStripItemCollection, ByVal NAME As String) As ToolStripMenuItem
        For Each I As ToolStripMenuItem In ITEMS
            Dim FOUND = If(I.Name = NAME, I, Item(I.DropDownItems, NAME))
            If FOUND IsNot Nothing Then Return FOUND
        Next
        Return Nothing
    End Function

    Private Shared Function Opened(ByVal T As Type) As Form
        For Each F As Form In Application.OpenForms
            If F.GetType() Is T Then Return F
        Next
        Return Nothing
    End Function

    ' The menu item opens a screen of that type (closed again after).
    Private Shared Sub AssertOpens(ByVal ITEM As String, ByVal T As Type)
        Click(ITEM)
        Dim F = Opened(T)
        Assert.NotNull(F)
        F.Dispose()
    End Sub

    <Fact>
    Public Sub WindowMenu_CascadesAndTilesTheOpenScreens()
        Using M = Start()
            Click("사용자관리ToolStripMenuItem")
            Click("시스템사용현황ToolStripMenuItem")
            Dim A = Opened(GetType(frm_User_Manager)), B = Opened(GetType(frm_LogSearch))
            Click("cascadeToolStripMenuItem")
            Assert.True(B.Left > A.Left AndAlso B.Top > A.Top)
            Click("horizontalToolStripMenuItem")
            Assert.Equal(A.Left, B.Left)
            Assert.NotEqual(A.Top, B.Top)
            Click("verticalToolStripMenuItem")
            Assert.Equal(A.Top, B.Top)
            Assert.NotEqual(A.Left, B.Left)
        End Using
    End Sub

    <Fact>
    Public Sub DrawingAndCurveEntries_OpenTheirScreens()
        Using M = Start()
            AssertOpens("도면대장관리ToolStripMenuItem", GetType(frm_DWG_WORK))
            AssertOpens("계약도면관리ToolStripMenuItem", GetType(frm_Dwg_Manager))
            AssertOpens("외부커브복사하기직교2ToolStripMenuItem", GetType(frm_Curve_Manager))
        End Using
    End Sub

    <Fact>
    Public Sub BaseDataScreen_AddsChangesAndDeletesRows_ThatTheMotorLoaderReads()
        Using M = Start()
            TestDb.Sql("INSERT INTO MOTOR_KW_HP_T (KW, HP) VALUES (3.7, 5), (5.5, 7)")
            Click("송풍기기초자료관리ToolStripMenuItem")
            Dim F As frm_Fan_DatManager = Opened(GetType(frm_Fan_DatManager))
            F.TABLE_NAME.SelectedItem = TABLE_MOTOR_KW_HP_T
            Dim G = F.DataGridView
            G.Item("HP", 1).Value = 7.5
            G.CurrentCell = G.Item(0, 0)
            F.DB삭제등록.PerformClick()
            CType(G.DataSource, DataTable).Rows.Add(7.5, 10)
            F.DB저장.PerformClick()
            MOTOR_KW_HP_INIT()
            Assert.Equal({5.5, 7.5, 7.5, 10}, {MOTOR_KW_HP_REC(0).KW, MOTOR_KW_HP_REC(0).HP, MOTOR_KW_HP_REC(1).KW, MOTOR_KW_HP_REC(1).HP})
            Assert.Equal(1L, TestDb.Sql("SELECT COUNT(*) FROM SYSTEM_USER_LOGIN_T WHERE REMARK = 'MOTOR_KW_HP_T 저장'"))
            F.Dispose()
        End Using
    End Sub

    ' Rows typed into the grid's new row as the user does (the cell, its text, Tab, end of edit), and
    ' the new row entered once more as Enter leaves it, save as typed and without an empty row; the
    ' last row deleted adds no empty row, saves, and another table shows.
    <Fact>
    Public Sub BaseDataScreen_SavesRowsTypedIntoTheNewRow()
        Using M = Start()
            Click("송풍기기초자료관리ToolStripMenuItem")
            Dim F As frm_Fan_DatManager = Opened(GetType(frm_Fan_DatManager))
            F.TABLE_NAME.SelectedItem = TABLE_MOTOR_KW_HP_T
            Dim G = F.DataGridView
            For Each ROW In {({"3.7", "5"}), ({"5.5", "7.5"})}
                For C = 0 To 1
                    G.CurrentCell = If(C = 0, G.Item(0, G.NewRowIndex), G.Item(1, G.CurrentCell.RowIndex))
                    G.BeginEdit(True)
                    G.EditingControl.Text = ROW(C)
                Next
                G.EndEdit()
            Next
            G.CurrentCell = G.Item(0, G.NewRowIndex)
            F.DB저장.PerformClick()
            MOTOR_KW_HP_INIT()
            Assert.Equal(2, MOTOR_KW_HP_REC.Length)
            Assert.Equal({3.7, 5, 5.5, 7.5}, {MOTOR_KW_HP_REC(0).KW, MOTOR_KW_HP_REC(0).HP, MOTOR_KW_HP_REC(1).KW, MOTOR_KW_HP_REC(1).HP})
            G.CurrentCell = G.Item(0, 1)
            F.DB삭제등록.PerformClick()
            Assert.Equal(2, G.Rows.Count)
            F.DB저장.PerformClick()
            F.TABLE_NAME.SelectedItem = TABLE_FAN_BEARING_T
            MOTOR_KW_HP_INIT()
            Assert.Equal(1, MOTOR_KW_HP_REC.Length)
            F.Dispose()
        End Using
    End Sub

End Class
