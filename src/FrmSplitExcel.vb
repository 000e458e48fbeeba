' A Windows form that opens an .xls workbook in one Excel instance and lists the sheets whose cell
' A1 passes oc.VerifyRegister. It then saves each sheet the user ticks as a workbook of its own in
' a chosen folder, with an optional prefix and postfix in the name. myApplication and myWorkBook
' are shared by every handler, and the rows in Panel1 carry the sheet list from the reading step
' to the saving step. The workbook must be read before files are created. Closing the form closes
' the workbook, quits Excel and releases its COM object.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class frmSplitExcel
    ''' <summary>
    ''' Created with the form and used for the form's whole life: opening, copying, saving, and
    ''' finding its own process through its window handle.
    ''' </summary>
    Dim myApplication As New Excel.Application
    Dim oc As New Class_CheckRegiter
    Dim myWorkBook As Excel.Workbook
    Dim myWorkSheet As Excel.Worksheet
    ''' <summary>
    ''' Keeps the last verification result, so a sheet whose A1 equals the previous sheet's A1
    ''' reuses it without a new call.
    ''' </summary>
    Dim myFoundRegister As Boolean


    Private Sub btnOpenFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenFile.Click


        OpenFileDialog1.DefaultExt = ".xls"
        ' Only .xls files are offered in the dialog.
        OpenFileDialog1.Filter = "Excel files(*.xls)|*.xls||"


        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFilePathName.Text = OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub btnOpenExcelFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenExcelFile.Click
        Dim s As Int32
        Dim RegisterExpressName, PreRegisterExpressName As String
        Dim cb As CheckBox
        Dim vY As Int32


        ' A workbook read before is closed, and its rows leave Step 2.
        If Me.myWorkBook IsNot Nothing Then
            Me.myWorkBook.Close()
            Me.myWorkBook = Nothing
        End If
        Panel1.Controls.Clear()
        ' Opens whatever path the text box holds at click time.
        Me.myWorkBook = myApplication.Workbooks.Open(Me.txtFilePathName.Text)

        ' Each listed row first adds 32, so rows sit at 160, 192, 224 and so on.
        vY = 128

        For s = 1 To Me.myWorkBook.Sheets.Count
            Me.myWorkSheet = CType(Me.myWorkBook.Sheets.Item(s), Excel.Worksheet)

            'this following logic used to register the register code 

            RegisterExpressName = Me.myWorkSheet.Range("A1").Value
            ' VerifyRegister runs for the first sheet and then only when A1 changes: sheets with
            ' A1 values P, P, Q make two calls.
            If s = 1 Then
                myFoundRegister = oc.VerifyRegister(RegisterExpressName)
                PreRegisterExpressName = RegisterExpressName
            ElseIf s > 1 Then
                If RegisterExpressName <> PreRegisterExpressName Then
                    myFoundRegister = oc.VerifyRegister(RegisterExpressName)
                    PreRegisterExpressName = RegisterExpressName
                End If
            End If

            If myFoundRegister = True Then


                vY += 32
                Dim ctrl As Control
                cb = New CheckBox
                ' Control names end in the sheet index s, so skipped sheets leave gaps in the
                ' numbering.
                cb.Name = "cbAvailableOnPanel1" + s.ToString
                cb.Location = New Point(12, vY)
                cb.Size = New Size(24, 17)
                ' Rows are added as checkbox, sheet-name box, then register box; btnCreateFile
                ' relies on the control right after a checkbox being the sheet-name box.
                Panel1.Controls.Add(cb)

                ctrl = New TextBox
                ctrl.Name = "wksName" + s.ToString
                ' At save time this box's current text is used to look up the sheet by name.
                ctrl.Text = Me.myWorkSheet.Name
                ctrl.Location = New Point(32, vY)
                ctrl.Size = New Size(200, 20)
                Panel1.Controls.Add(ctrl)


                ctrl = New TextBox
                ctrl.Name = "wksRegister" + s.ToString
                ctrl.Text = RegisterExpressName
                ctrl.Location = New Point(232, vY)
                ctrl.Size = New Size(280, 20)
                Panel1.Controls.Add(ctrl)
            End If


        Next

        ' Set only after every sheet has been visited.
        Me.lblReadExcelState.Text = "The excel file has been read!!!"

    End Sub

    Private Sub frmSplitExcel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Me.myWorkBook IsNot Nothing Then
            Me.myWorkBook.Close()
        End If
        ' Quit comes after the workbook is closed, and the application object is released last.
        myApplication.Quit()

        releaseObject(myApplication)

    End Sub

    ''' <summary>
    ''' Releases a COM wrapper fully, swallows any exception (for example when obj is not a COM
    ''' object), and runs GC.Collect in every case.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try


            System.Runtime.InteropServices.Marshal.FinalReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try

    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        tbcSteps.SelectedTab = TabPage2

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        tbcSteps.SelectedTab = TabPage2

    End Sub

    Private Sub btnSelectFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFolder.Click
        FolderBrowserDialog1.Description = "Please select a folder to save your excel files according your registered code"

        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtShowSaveFilePath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btnCreateFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateFile.Click
        Dim vFilePrefix As String
        Dim current As Control
        Dim I As Int32
        Dim cb As CheckBox
        Dim TargetName As String
        Dim DestName As String
        Dim myTimer As Timer

        myTimer = New Timer
        myTimer.Interval = 1000 * 60
        myTimer.Start()


        ' The prefix is used only when longer than one character: "AB" with connector "_" gives
        ' "AB_", while "A" gives nothing.
        If Len(Me.txtNamePrefix.Text) > 1 Then
            vFilePrefix = Me.txtNamePrefix.Text + Me.txtPrefixConnect.Text
        Else
            vFilePrefix = ""
        End If


        ' Index-based walk so that the control after a checkbox can be reached as I + 1.
        For I = 0 To Me.Panel1.Controls.Count - 1
            current = Panel1.Controls.Item(I)
            If current.GetType Is GetType(CheckBox) Then
                cb = CType(current, CheckBox)
                If cb.Checked = True Then
                    ' The sheet-name TextBox added right after this checkbox.
                    TargetName = Me.Panel1.Controls.Item(I + 1).Text


                    Dim excelProcess As Process

                    ' This ends every process named excel on the machine but the one that holds
                    ' this form's workbook.
                    For Each excelProcess In Process.GetProcessesByName("excel")
                        If excelProcess.Id <> MyExcelProcessId() Then excelProcess.Kill()
                    Next


                    ' xlsx output pairs the .xlsx extension with xlWorkbookDefault; xls output
                    ' pairs .xls with xlExcel8.
                    If Me.rbnSaveXls.Checked = False Then
                        ' Prefix "AB" joined by "_", sheet "Sales" and postfix "v2" joined by "-"
                        ' give folder + "\AB_Sales-v2.xlsx".
                        DestName = txtShowSaveFilePath.Text + "\" + vFilePrefix + TargetName + CreateNameSeparateString(txtNamePostfix.Text, txtPostfixConnect.Text, 1) + ".xlsx"
                        SaveSplitedWksAs(Me.myWorkBook.Sheets.Item(TargetName), DestName, "", Excel.XlFileFormat.xlWorkbookDefault)
                    Else
                        DestName = txtShowSaveFilePath.Text + "\" + vFilePrefix + TargetName + CreateNameSeparateString(txtNamePostfix.Text, txtPostfixConnect.Text, 1) + ".xls"
                        SaveSplitedWksAs(Me.myWorkBook.Sheets.Item(TargetName), DestName, "", Excel.XlFileFormat.xlExcel8)
                    End If


                    ' DestName is a String, so FinalReleaseComObject throws, the exception is
                    ' caught, and only GC.Collect takes effect.
                    releaseObject(DestName)


                    For Each excelProcess In Process.GetProcessesByName("excel")
                        If excelProcess.Id <> MyExcelProcessId() Then excelProcess.Kill()
                    Next

                End If

            End If


        Next


        ' Set after the loop, whether or not any box was ticked.
        Me.lblCreateExcelState.Text = "Each excel file has been created in your folder!!!"

        For Each excelProcess In Process.GetProcessesByName("excel")
            If excelProcess.Id <> MyExcelProcessId() Then excelProcess.Kill()
        Next
        myTimer.Stop()

    End Sub

    ' The part of the file name after the sheet name: the connector and the name, when the name
    ' is longer than vMinLength; else nothing.
    Private Function CreateNameSeparateString(ByVal vName As String, ByVal vConnect As String, ByVal vMinLength As Int32) As String
        If Len(vName) > vMinLength Then
            Return vConnect + vName
        Else
            Return ""
        End If
    End Function

    Private Declare Function GetWindowThreadProcessId Lib "user32" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Int32) As Int32

    ' The id of the Excel process behind myApplication, found from its main window.
    Private Function MyExcelProcessId() As Int32
        Dim vProcessId As Int32
        ' Hwnd is the handle of the application's main window; the API writes the owning process
        ' id into vProcessId by reference.
        GetWindowThreadProcessId(New IntPtr(myApplication.Hwnd), vProcessId)
        Return vProcessId
    End Function

    Private Function CheckRegisterCode(ByVal e As String) As Boolean

    End Function

    Private Function MultipleWorksheetsIsChecked() As Boolean
    End Function

    ''' <summary>
    ''' The empty Password passed by the caller means no password is set.
    ''' </summary>
    Private Sub SaveSplitedWksAs(ByVal worksheet As Excel.Worksheet, _
                                                            ByVal Filename As String, _
                                                            ByVal Password As String, _
                                                             ByVal vExcelFormat As Excel.XlFileFormat)

        ' Copy with no place given puts the sheet into a new workbook, which becomes the active one.
        worksheet.Copy()
        ' Arguments go by position: file name, file format, password.
        myApplication.ActiveWorkbook.SaveAs(Filename, vExcelFormat, Password)
        ' Closing the copy leaves myWorkBook active again, so the next Copy starts a fresh
        ' workbook.
        myApplication.ActiveWorkbook.Close()

    End Sub

    Private Sub releaseObjects()

    End Sub

    Private Sub OnTickEvent(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

 
    Private Sub TabPage2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        ' Shows the form title followed by the application's product version.
        MessageBox.Show(Me.Text + " " + Application.ProductVersion, "About")

    End Sub

    ''' <summary>
    ''' Copies the select-all state onto every CheckBox in Panel1 and leaves the text boxes
    ''' untouched.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim current As Control

        For Each current In Me.Panel1.Controls
            If current.GetType Is GetType(CheckBox) Then
                CType(current, CheckBox).Checked = Me.chkSelectAll.Checked
            End If
        Next

    End Sub
End Class
