Imports System.IO

' Jobs that go through Excel and AutoCAD (the stand-ins in stubs/), checked in the files they save.
Public Class HostsTests

    <Fact>
    Public Sub EstimateWorkbook_HeaderFilledFromTheSelectedEstimateAndSaved()
        TestDb.Fresh()
        ' App_Path points at a new temp folder and is not put back afterwards.
        App_Path = Path.Combine(Path.GetTempPath(), "hosts_" & Guid.NewGuid().ToString("N"))
        TestDb.Sql("INSERT INTO SALE_ESTIMATE_T (EST_NO, EST_REV_NO, CUST_NAME, EST_DATE, EST_PROJECT_NAME, EST_DELIVERY, EST_PAYMENT) VALUES (?, ?, ?, ?, ?, ?, ?)",
                   "2501-001", "01", "한빛건설", "20250105", "물류센터 환기", "계약후 60일", "현금")
        ' The definition row goes in before SYSTEM_DEF_DESIGN_T_INIT, so the reload sees it.
        TestDb.Sql("INSERT INTO SYSTEM_DEF_TABLE_T (TABLE_NAME, SEQ_NO, C_NAME, C_DESC) VALUES ('SALE_ESTIMATE_T', 1, 'EST_NO', '견적번호')")
        SYSTEM_DEF_DESIGN_T_INIT()
        ' The workbook is looked up as DOC/견적서/<first four of EST_NO>/<EST_NO>-<REV>.xlsx and must
        ' already exist. The template is copied there first.
        Dim BOOK As String = Path.Combine(App_Path, "DOC/견적서/2501/2501-001-01.xlsx")
        Directory.CreateDirectory(Path.GetDirectoryName(BOOK))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DOC/ESTIMATE_STD.xlsx"), BOOK)

        Dim FORM As New frm_SA_ESTIMATE
        Try
            FORM.Show()
            FORM.TB견적서번호검색.Text = "2501-001"
            FORM.bt검색.PerformClick()
            Assert.True(FORM.EXCELL_OPEN())
        Finally
            FORM.Close()
        End Try

        ' The saved workbook is read as lines of sheet, TAB, cell, TAB, value.
        Dim SAVED() As String = File.ReadAllLines(BOOK)
        ' Q4 is built as "SD" & EST_NO & "(Rev." & EST_REV_NO & ")". Q5 and T5 come from EST_DATE
        ' 20250105: the year 2025 and 1, which matches its month without the leading zero.
        Assert.Contains("견적서" & vbTab & "Q4" & vbTab & "SD2501-001(Rev.01)", SAVED)
        Assert.Contains("견적서" & vbTab & "Q5" & vbTab & "2025", SAVED)
        Assert.Contains("견적서" & vbTab & "T5" & vbTab & "1", SAVED)
        Assert.Contains("견적서" & vbTab & "A6" & vbTab & "한빛건설", SAVED)
        Assert.Contains("견적서" & vbTab & "D9" & vbTab & "물류센터 환기", SAVED)
        Assert.Contains("견적서" & vbTab & "D15" & vbTab & "현금", SAVED)
        Assert.Contains("견적서" & vbTab & "B9" & vbTab & "공 사 명", SAVED)
    End Sub

    <Fact>
    Public Sub ApprovalDrawing_TextLinesColoursAndPropertiesSaved()
        TestDb.Fresh()
        ' A fresh App_Path with DOC/카다로그 created gives the drawing job an empty folder to work in.
        App_Path = Path.Combine(Path.GetTempPath(), "hosts_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(App_Path & "/DOC/카다로그")
        ' HEIGHT_T is the page height that Y coordinates are flipped against: 297 here.
        MIN_MAX_REC.HEIGHT_T = 297
        Dim TARGET As String = App_Path & "/APPROVAL_1.DWG"

        ' AUTOCAD_OPEN opens the APPROVAL.DWG template and saves to TARGET, leaving the template
        ' untouched.
        Assert.True(AUTOCAD_OPEN(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "STD_DWG/APPROVAL.DWG"), TARGET))
        DWG_TEXT_WRITE(Color.Red, "FAN-100", 50, 60)
        ' A line drawn at Y = 0 is saved at Y = 297 (297 − 0). Blue is saved as colour 5 and red
        ' as colour 1.
        DWG_LINE_WRITE(10, 0, 100, 0, Color.Blue)
        SetCustomByKey("DWG_NO", "A-1")
        ' The second value for the same key replaces the first, which the DoesNotContain check
        ' below confirms.
        SetCustomByKey("DWG_NO", "A-2")
        ' The trailing space ends the QSAVE command as Enter would.
        ACAD_SendCommand("QSAVE ", AcadDoc_Project)
        AUTOCAD_CLOSE()

        ' Y is flipped from the page's top (297): the text's baseline sits its height (15) lower.
        Dim SAVED() As String = File.ReadAllLines(TARGET)
        Assert.Contains("AcDbText" & vbTab & "0" & vbTab & "FAN-100" & vbTab & "50,222,0" & vbTab & "Alignment=1;Color=1;Height=15;TextAlignmentPoint=50,222,0", SAVED)
        Assert.Contains("AcDbLine" & vbTab & "0" & vbTab & vbTab & "10,297,0 100,297,0" & vbTab & "Color=5;Linetype=Continuous;Thickness=0.176", SAVED)
        Assert.Contains("custom" & vbTab & "DWG_NO" & vbTab & "A-2", SAVED)
        Assert.DoesNotContain("custom" & vbTab & "DWG_NO" & vbTab & "A-1", SAVED)
        ' The template's TITLE text is still in the saved file unchanged.
        Assert.Contains("AcDbText" & vbTab & "TITLE" & vbTab & "APPROVAL DRAWING" & vbTab & "335,25,0" & vbTab & "Alignment=1;Height=5;TextAlignmentPoint=335,25,0", SAVED)
    End Sub
End Class
