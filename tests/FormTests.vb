' Drives the real form as a user would: a workbook made here with NPOI, then its buttons.
Public Class FormTests
    Implements IDisposable

    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly form As New frmSplitExcel()

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllLines(IO.Path.Combine(Application.StartupPath, "Register.txt"), {"R1", " 42 ", "", "R2"})
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub

    ' Sheets 1 to 6 hold in A1: R1, X9 (not registered), R1 again, nothing, 42 as a number, R2.
    ' Each holds its own name in B2, the number 7 in C3 and a formula in D4.
    Private Sub OpenWorkbook()
        ' The workbook is written as .xls, and six sheets S1 to S6 are made, one per entry of
        ' codes.
        Dim book As New HSSFWorkbook()
        Dim codes As Object() = {"R1", "X9", "R1", Nothing, 42.0, "R2"}
        For s = 1 To codes.Length
            Dim sheet = book.CreateSheet("S" & s)
            ' Neither TypeOf test matches Nothing, so sheet 4 gets no row 0 at all, and its A1
            ' reads as empty.
            If TypeOf codes(s - 1) Is String Then sheet.CreateRow(0).CreateCell(0).SetCellValue(CStr(codes(s - 1)))
            If TypeOf codes(s - 1) Is Double Then sheet.CreateRow(0).CreateCell(0).SetCellValue(CDbl(codes(s - 1)))
            ' Row and cell indices start at 0 here, so (1, 1) is B2, (2, 2) is C3 and (3, 3) is
            ' D4.
            sheet.CreateRow(1).CreateCell(1).SetCellValue("S" & s)
            sheet.CreateRow(2).CreateCell(2).SetCellValue(7)
            sheet.CreateRow(3).CreateCell(3).SetCellFormula("C3*2")
        Next
        Dim path = IO.Path.Combine(folder, "book.xls")
        Using stream As New IO.FileStream(path, IO.FileMode.Create)
            book.Write(stream)
        End Using
        form.txtFilePathName.Text = path
        Click(form.btnOpenExcelFile)
    End Sub

    ' A button takes a click only while the user can see it: on the step that shows.
    Private Sub Click(ByVal button As Button)
        ' The CType throws InvalidCastException unless the button sits directly on a TabPage.
        form.tbcSteps.SelectedTab = CType(button.Parent, TabPage)
        button.PerformClick()
    End Sub

    ' Step 3: the folder made for this test, and both connectors "_".
    Private Sub NameFiles(ByVal prefix As String, ByVal postfix As String)
        form.txtShowSaveFilePath.Text = folder
        form.txtNamePrefix.Text = prefix
        form.txtPrefixConnect.Text = "_"
        form.txtNamePostfix.Text = postfix
        form.txtPostfixConnect.Text = "_"
    End Sub

    Private Function Row(ByVal s As Integer) As CheckBox
        ' The key is the fixed prefix followed by the sheet number: s = 1 gives
        ' "cbAvailableOnPanel11" and s = 6 gives "cbAvailableOnPanel16".
        Return CType(form.Panel1.Controls("cbAvailableOnPanel1" & s), CheckBox)
    End Function

    <Fact>
    Public Sub OpenExcelListsOnlyRegisteredSheets()
        OpenWorkbook()

        Dim listed = From c As Control In form.Panel1.Controls Select c.Name
        ' Sheets 2 (X9) and 4 (empty A1) are missing, and each listed sheet adds three controls in
        ' this order. Sheet 3 repeats sheet 1's code and still appears.
        Assert.Equal({"cbAvailableOnPanel11", "wksName1", "wksRegister1",
                      "cbAvailableOnPanel13", "wksName3", "wksRegister3",
                      "cbAvailableOnPanel15", "wksName5", "wksRegister5",
                      "cbAvailableOnPanel16", "wksName6", "wksRegister6"}, listed.ToArray())
        Assert.Equal("S5", form.Panel1.Controls("wksName5").Text)
        ' The number 42.0 shows as "42". It counts as registered only because VerifyRegister trims
        ' the " 42 " line in Register.txt.
        Assert.Equal("42", form.Panel1.Controls("wksRegister5").Text)
        Assert.NotEqual("wait", form.lblReadExcelState.Text)
    End Sub

    <Fact>
    Public Sub RegisterAcceptsOnlyListedCodes()
        Dim register As New Class_CheckRegiter()

        Assert.True(register.VerifyRegister("R2"))
        Assert.True(register.VerifyRegister("42"))
        ' Matching is whole-line after trimming, so "R" does not match "R1" or "R2".
        Assert.False(register.VerifyRegister("R"))
        ' Both of these return False from the IsNullOrEmpty check, before Register.txt is read.
        ' The blank line in the file therefore never matches.
        Assert.False(register.VerifyRegister(""))
        Assert.False(register.VerifyRegister(Nothing))
    End Sub

    <Fact>
    Public Sub CreateFileWritesOneXlsxPerCheckedSheet()
        OpenWorkbook()
        Row(1).Checked = True
        Row(6).Checked = True
        NameFiles("AB", "CD")
        Click(form.btnCreateFile)

        For Each s In {1, 6}
            ' The expected name is prefix, connector, sheet name, connector and postfix: "AB" &
            ' "_" & "S1" & "_" & "CD" & ".xlsx" gives AB_S1_CD.xlsx.
            Using stream As New IO.FileStream(IO.Path.Combine(folder, "AB_S" & s & "_CD.xlsx"), IO.FileMode.Open)
                Dim sheet = WorkbookFactory.Create(stream).GetSheetAt(0)
                Assert.Equal("S" & s, sheet.SheetName)
                Assert.Equal("S" & s, sheet.GetRow(1).GetCell(1).StringCellValue)
                Assert.Equal(7.0, sheet.GetRow(2).GetCell(2).NumericCellValue)
                Assert.Equal("C3*2", sheet.GetRow(3).GetCell(3).CellFormula)
            End Using
        Next
        ' The three files are the source book.xls and the two created workbooks.
        Assert.Equal(3, IO.Directory.GetFiles(folder).Length)
        Assert.Contains("created", form.lblCreateExcelState.Text)
    End Sub

    <Fact>
    Public Sub CreateFileWritesXlsAndLeavesOutOneCharacterNames()
        OpenWorkbook()
        Row(3).Checked = True
        ' With the one-character prefix "A" and postfix "C", the expected file is plain "S3.xls",
        ' without the prefix, postfix or connectors.
        NameFiles("A", "C")
        form.rbnSaveXls.Checked = True
        Click(form.btnCreateFile)

        Using stream As New IO.FileStream(IO.Path.Combine(folder, "S3.xls"), IO.FileMode.Open)
            ' Only the format is checked here: an .xls file opens as an HSSFWorkbook.
            Assert.IsType(Of HSSFWorkbook)(WorkbookFactory.Create(stream))
        End Using
    End Sub

    <Fact>
    Public Sub SelectAllAndPreviousMoveThroughTheSteps()
        OpenWorkbook()

        form.chkSelectAll.Checked = True
        Assert.All({1, 3, 5, 6}, Sub(s) Assert.True(Row(s).Checked))
        form.chkSelectAll.Checked = False
        Assert.All({1, 3, 5, 6}, Sub(s) Assert.False(Row(s).Checked))

        Click(form.btnPrevious)
        Assert.Same(form.TabPage2, form.tbcSteps.SelectedTab)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowLetsGoOfTheWorkbook()
        Dim failure As Exception = Nothing
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(sender, e) failure = e.Exception
        OpenWorkbook()
        ' The handler is attached after the workbook is opened, so only exceptions raised while
        ' closing are recorded. It is removed before the assert so later tests are not affected.
        AddHandler Application.ThreadException, handler
        form.Close()
        RemoveHandler Application.ThreadException, handler
        Assert.Null(failure)
    End Sub
End Class
