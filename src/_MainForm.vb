Option Explicit On
Public Class _MainForm

    ''' <summary>
    ''' Runs whenever the main window is about to close, so the user must confirm with Yes/No before
    ''' the application shuts down.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If MsgBox("시스템을 종료하시겠습니까?", vbYesNo) = vbYes Then
            e.Cancel = False
        Else
            ' Setting Cancel to True keeps the main window and all of its MDI children open. Any
            ' answer other than Yes lands here.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Startup runs in a fixed order: register this form globally, check for updates, decide
    ''' between workstation mode and a login dialog, load the design tables, open the design window,
    ''' then set menu visibility from the logged-in user's record.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must come first. Mdi_frm_Show reads MainForm.MdiChildren and assigns MainForm as
        ' MdiParent, so any window opened before this assignment would have no valid parent.
        MainForm = Me
        ' The update check runs before the login. It runs a second time below if the user turns
        ' out to be of the workstation type.
        UPDATEFILE_PROCESS()
        ' Reads the AUTODWG value under the current user's registry key, defaulting to "0" when
        ' the value is absent. Val turns it into a number, so "1" gives True, while "0" or a
        ' non-numeric text such as "abc" (Val gives 0) gives False.
        AUTODWG = IIf(Val(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\태일송풍기\", "AUTODWG", "0")) = 0, False, True)
        ' In workstation mode the login dialog is skipped entirely. The user type is set directly,
        ' with no user ID or other login fields filled in here.
        If AUTODWG = True Then
            USER_REC.USER_GUBUN = _사용자구분.태일
        Else
            ' The login dialog is shown modally, so startup pauses until it closes. If LoginOk is
            ' still False afterwards, End stops the whole process at once.
            Dim FORM As New frm_Login
            FORM.ShowDialog()
            If FORM.LoginOk = False Then End
        End If
        If USER_REC.USER_GUBUN = _사용자구분.태일 Then
            UPDATEFILE_PROCESS()
        End If

        ' Shows the logged-in ID in the status bar. In workstation mode this is whatever USER_ID
        ' already holds, because no login filled it.
        ToolStripStatusUser.Text = USER_REC.USER_ID
        ' Called only after the user record is settled, so the design tables are loaded once per
        ' session before any design window opens.
        VARIABLE_INIT()
        ' For this one company value, the design form runs as a modal dialog outside the MDI frame
        ' with admin rights. When it closes, End terminates the application, so the menu setup
        ' below never runs for that user.
        If USER_REC.COMPANY = "velrezo" Then
            Dim FORM As New frm_MainForm
            FORM.ADMIN_USER = True
            FORM.ShowDialog()
            End
        Else
            ' Every other user gets the design form as a maximized MDI child inside this window.
            ' Mdi_frm_Show also sets ADMIN_USER to True on that form.
            Mdi_frm_Show("frm_MainForm", Me)
        End If
        '사용자 DB_USER 기초정보
        기초정보ToolStripMenuItem.Visible = IIf(USER_REC.DB_USER = 0, False, True)
        연구소ToolStripMenuItem.Visible = IIf(USER_REC.DB_USER = 0, False, True)

        ' The menu entries are toggled from the user's permission fields. A value of 0 hides the
        ' entry and any other value shows it.
        If USER_REC.DB_ESTIMATE = 0 Then
            견적서관리ToolStripMenuItem.Visible = False
        Else
            견적서관리ToolStripMenuItem.Visible = True
        End If
        ' The status bar greeting differs between workstation mode and a normal login.
        If AUTODWG = True Then
            MainMSG("Workstation.")
        Else
            MainMSG("로그인을 환영합니다.")
        End If
        DORRERIX_User = True
    End Sub
    ''' <summary>
    ''' Loads the two system definition tables in this order. Because it is Public, other code can
    ''' call it again to reload them.
    ''' </summary>
    Public Sub VARIABLE_INIT()
        SYSTEM_DEF_DESIGN_T_INIT()
        SYSTEM_DEF_TABLE_T_INIT()
    End Sub

    Private Sub 프로그램업그레이드ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 프로그램업그레이드ToolStripMenuItem.Click
        ' The update manager always opens as a maximized MDI child. Its branch in Mdi_frm_Show
        ' ignores the Mdi_Frm flag.
        Mdi_frm_Show("frm_System_Update_Manager", Me)
    End Sub

    Private Sub AMCABASEDATAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMCABASEDATAToolStripMenuItem.Click
        ' Passing False opens the form as a separate top-level window. It skips the search for an
        ' existing instance, so every click creates another copy.
        Mdi_frm_Show("frm_QA_AMCA_TEST_Data", Me, False)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Mdi_frm_Show("frm_QA_AMCA_CATALOG", Me, False)
    End Sub

    Private Sub 견적서관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 견적서관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_SA_ESTIMATE", Me, False)
    End Sub

    Private Sub 송풍기설계ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 송풍기설계ToolStripMenuItem.Click
        ' Opens, or brings forward if one is already open, the design form as an MDI child with
        ' admin rights.
        Mdi_frm_Show("frm_MainForm", Me)
    End Sub

    ''' <summary>
    ''' Lets other forms post a message in the status bar through the global MainForm reference.
    ''' </summary>
    Public Sub MainMSG(ByVal MSG As String)
        ToolStripStatusMSG.Text = MSG
    End Sub

    Private Sub 사용자관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 사용자관리ToolStripMenuItem.Click
        ' With the default Mdi_Frm of True, a second click brings the already-open user manager to
        ' the front instead of opening another one.
        Mdi_frm_Show("frm_User_Manager", Me)
    End Sub

    Private Sub 암카카다로그생성_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 암카카다로그생성_ToolStripMenuItem.Click
        Mdi_frm_Show("frm_QA_AMCA_NONE_CATALOG", Me, False)
    End Sub

    Private Sub 매출증권관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 매출증권관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_SA_ASSURANCE_Manager", Me)
    End Sub

    Private Sub 내용증명관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 내용증명관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_SA_INFOMATION_Manager", Me)
    End Sub

    Private Sub 표준특성커브관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 표준특성커브관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_Fan_Curve_Manager", Me, False)
    End Sub

    Private Sub 표준특석커브일괄생성ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 표준특석커브일괄생성ToolStripMenuItem.Click
        ' Like the other handlers that pass False, this opens a new independent window on each
        ' click. Those windows are not arranged by the Cascade and Tile menu commands.
        Mdi_frm_Show("frm_Fan_Curve_Manager_Batch", Me, False)
    End Sub

    Private Sub 특성커브만들기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 특성커브만들기ToolStripMenuItem.Click
        Mdi_frm_Show("frm_Curve_Manager", Me, False)
    End Sub

    Private Sub AMCAFEG관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMCAFEG관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_AMCA_FEG_Manager", Me)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Mdi_frm_Show("frm_Curve_Manager_Log", Me, False)
    End Sub

    Private Sub 송풍기기초자료관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 송풍기기초자료관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_Fan_DatManager", Me, False)
    End Sub

    Private Sub 성능커브관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 성능커브관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_CurveManager", Me, False)
    End Sub

    Private Sub 계약현황검색ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 계약현황검색ToolStripMenuItem.Click
        Mdi_frm_Show("frm_SA_Contract", Me, False)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Mdi_frm_Show("frm_ScheduleManager", Me, False)
    End Sub

    Private Sub 도면관리ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 도면관리ToolStripMenuItem1.Click
        Mdi_frm_Show("frm_DWG_WORKING", Me, False)
    End Sub

    Private Sub 테스트성적서등록관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 테스트성적서등록관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_QA_Test_Data_Manager", Me, False)
    End Sub

    Private Sub 표준도면관리ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 표준도면관리ToolStripMenuItem1.Click
        Mdi_frm_Show("frm_Dwg_Upload", Me, False)
    End Sub

    Private Sub 도면자동관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 도면자동관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_DEVELOPE_AUTO", Me, False)
    End Sub

    Private Sub 도면대장관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 도면대장관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_DWG_WORK", Me, False)
    End Sub

    Private Sub 계약도면관리ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 계약도면관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_Dwg_Manager", Me, False)
    End Sub

    Private Sub 외부커브복사하기직교2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 외부커브복사하기직교2ToolStripMenuItem.Click
        Mdi_frm_Show("frm_Curve생성2", Me, False)
    End Sub

    Private Sub 입찰및현성일정관리ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 입찰및현성일정관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_SA_BIDDING_Manager_Clander", Me, False)
    End Sub

    Private Sub 수주출하관리ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 수주출하관리ToolStripMenuItem.Click
        Mdi_frm_Show("frm_SA_수주출하관리", Me, False)
    End Sub

    ''' <summary>
    ''' Opens a form chosen by its name string. The comparison ignores case because both sides are
    ''' uppercased. With Mdi_Frm True, an open MDI child whose Name matches is reused; otherwise a
    ''' new maximized child is created. With Mdi_Frm False, a new top-level window is created every
    ''' time. A name that matches no branch does nothing.
    ''' </summary>
    Sub Mdi_frm_Show(ByVal Module_Name As String, ByVal form As _MainForm, Optional ByVal Mdi_Frm As Boolean = True)
        ' Uppercasing here, and on every literal below, makes the match case-insensitive. For
        ' example, "frm_User_Manager" becomes "FRM_USER_MANAGER" and still matches a child whose
        ' Name is "FRM_user_manager".
        Module_Name = UCase(Module_Name)

        Dim frm As Form
        Dim subForm As Form
        ' Reuse depends on the child's Name property matching the requested string. A form whose
        ' Name differs from the string used to open it is never found here, so a new copy opens
        ' each time.
        If Mdi_Frm = True Then
            For Each frm In MainForm.MdiChildren
                If UCase(frm.Name) = Module_Name Then
                    frm.BringToFront()
                    Exit Sub
                End If
            Next
        End If
        ' The branches are tested in order and only the first match runs. Each branch builds the
        ' form, makes it a maximized MDI child only when Mdi_Frm is True, then calls Show.
        If Module_Name = UCase("frm_MainForm") Then
            subForm = New frm_MainForm
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            ' Every design form opened through this method gets admin rights, whatever the
            ' logged-in user's permissions are.
            CType(subForm, frm_MainForm).ADMIN_USER = True
            subForm.Show()
        ElseIf Module_Name = UCase("frm_System_Update_Manager") Then
            ' This branch ignores Mdi_Frm and always attaches the form to MainForm. The form is
            ' therefore always found by the reuse loop when Mdi_Frm is True.
            Dim updateForm As New frm_System_Update_Manager()
            updateForm.MdiParent = MainForm
            updateForm.WindowState = FormWindowState.Maximized
            updateForm.Show()
        ElseIf Module_Name = UCase("frm_QA_AMCA_TEST_Data") Then
            subForm = New frm_QA_AMCA_TEST_Data
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_AMCA_FEG_Manager") Then
            subForm = New frm_AMCA_FEG_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_QA_AMCA_CATALOG") Then
            subForm = New frm_QA_AMCA_CATALOG
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_QA_AMCA_NONE_CATALOG") Then
            subForm = New frm_QA_AMCA_NONE_CATALOG
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_User_Manager") Then
            subForm = New frm_User_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_Fan_Curve_Manager") Then
            subForm = New frm_Fan_Curve_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_Fan_Curve_Manager_Batch") Then
            subForm = New frm_Fan_Curve_Manager_Batch
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_CurveManager") Then
            subForm = New frm_CurveManager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("Frm_Curve_Manager") Then
            subForm = New frm_Curve_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_Curve_Manager_Log") Then
            subForm = New frm_Curve_Manager_Log
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_Fan_DatManager") Then
            subForm = New frm_Fan_DatManager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_SA_ESTIMATE") Then
            subForm = New frm_SA_ESTIMATE
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_SA_ASSURANCE_Manager") Then
            subForm = New frm_SA_ASSURANCE_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_SA_INFOMATION_Manager") Then
            subForm = New frm_SA_INFOMATION_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_QA_Test_Data_Manager") Then
            subForm = New frm_QA_Test_Data_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_SA_BIDDING_Manager") Then
            subForm = New frm_SA_BIDDING_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_SA_BIDDING_Manager_Clander") Then
            subForm = New frm_SA_BIDDING_Manager_Clander
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_DWG_WORKING") Then
            subForm = New frm_DWG_WORKING
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_SA_수주출하관리") Then
            subForm = New frm_SA_수주출하관리
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_SA_Contract") Then
            subForm = New frm_SA_Contract
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_ScheduleManager") Then
            subForm = New frm_ScheduleManager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_Dwg_Upload") Then
            subForm = New frm_Dwg_Upload
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_Curve생성2") Then
            subForm = New frm_Curve_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_DWG_WORK") Then
            subForm = New frm_DWG_WORK
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_Dwg_Manager") Then
            subForm = New frm_Dwg_Manager
            If Mdi_Frm = True Then
                subForm.MdiParent = MainForm
                subForm.WindowState = FormWindowState.Maximized
            End If
            subForm.Show()
        ElseIf Module_Name = UCase("frm_DEVELOPE_AUTO") Then

            ' The variable is typed through inference as the concrete form class rather than Form.
            ' The MDI and window-state handling is the same as in the other branches.
            Dim autoForm = New frm_DEVELOPE_AUTO
            If Mdi_Frm = True Then
                autoForm.MdiParent = MainForm
                autoForm.WindowState = FormWindowState.Maximized
            End If
            autoForm.Show()
        ElseIf Module_Name = UCase("frm_LogSearch") Then
            ' Reached from the usage-status menu with Mdi_Frm True. An already-open log search
            ' window is brought forward by the loop above before this branch runs.
            Dim logForm As frm_LogSearch
            logForm = New frm_LogSearch
            If Mdi_Frm = True Then
                logForm.MdiParent = MainForm
                logForm.WindowState = FormWindowState.Maximized
            End If
            logForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' LayoutMdi arranges only the MDI children of this window. Forms opened with Mdi_Frm False are
    ''' separate windows and keep their positions.
    ''' </summary>
    Private Sub cascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub horizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles horizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub verticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles verticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub 시스템사용현황ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 시스템사용현황ToolStripMenuItem.Click
        ' Opens the log search as a reusable MDI child. A repeat click brings the open window
        ' forward instead of creating a new one.
        Mdi_frm_Show("frm_LogSearch", Me)
    End Sub
End Class
