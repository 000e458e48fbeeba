<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitExcel
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tbcSteps = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblReadExcelState = New System.Windows.Forms.Label()
        Me.txtFilePathName = New System.Windows.Forms.TextBox()
        Me.btnOpenFile = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnOpenExcelFile = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblCreateExcelState = New System.Windows.Forms.Label()
        Me.gbxSaveFileType = New System.Windows.Forms.GroupBox()
        Me.rbnSaveXlsx = New System.Windows.Forms.RadioButton()
        Me.rbnSaveXls = New System.Windows.Forms.RadioButton()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.txtNamePostfix = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNamePrefix = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtShowSaveFilePath = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCreateFile = New System.Windows.Forms.Button()
        Me.btnSelectFolder = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtPostfixConnect = New System.Windows.Forms.TextBox()
        Me.txtPrefixConnect = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.RegisterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbcSteps.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbxSaveFileType.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcSteps
        '
        Me.tbcSteps.Controls.Add(Me.TabPage1)
        Me.tbcSteps.Controls.Add(Me.TabPage2)
        Me.tbcSteps.Controls.Add(Me.TabPage3)
        Me.tbcSteps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcSteps.Location = New System.Drawing.Point(0, 24)
        Me.tbcSteps.Name = "tbcSteps"
        Me.tbcSteps.SelectedIndex = 0
        Me.tbcSteps.Size = New System.Drawing.Size(654, 564)
        Me.tbcSteps.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblReadExcelState)
        Me.TabPage1.Controls.Add(Me.txtFilePathName)
        Me.TabPage1.Controls.Add(Me.btnOpenFile)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.btnOpenExcelFile)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(646, 538)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Step 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblReadExcelState
        '
        Me.lblReadExcelState.AutoSize = True
        Me.lblReadExcelState.Location = New System.Drawing.Point(432, 88)
        Me.lblReadExcelState.Name = "lblReadExcelState"
        Me.lblReadExcelState.Size = New System.Drawing.Size(29, 12)
        Me.lblReadExcelState.TabIndex = 5
        Me.lblReadExcelState.Text = "wait"
        '
        'txtFilePathName
        '
        Me.txtFilePathName.Location = New System.Drawing.Point(150, 124)
        Me.txtFilePathName.Name = "txtFilePathName"
        Me.txtFilePathName.ReadOnly = True
        Me.txtFilePathName.Size = New System.Drawing.Size(384, 21)
        Me.txtFilePathName.TabIndex = 4
        '
        'btnOpenFile
        '
        Me.btnOpenFile.Location = New System.Drawing.Point(553, 122)
        Me.btnOpenFile.Name = "btnOpenFile"
        Me.btnOpenFile.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenFile.TabIndex = 3
        Me.btnOpenFile.Text = "Open File"
        Me.btnOpenFile.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(103, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Second: click the button on right."
        '
        'btnOpenExcelFile
        '
        Me.btnOpenExcelFile.Location = New System.Drawing.Point(294, 83)
        Me.btnOpenExcelFile.Name = "btnOpenExcelFile"
        Me.btnOpenExcelFile.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenExcelFile.TabIndex = 1
        Me.btnOpenExcelFile.Text = "Open Excel"
        Me.btnOpenExcelFile.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(104, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(455, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "First: Please open this Excel file which you are going to split into several Exce" & _
    "l files."
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.chkSelectAll)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(646, 538)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Step 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Location = New System.Drawing.Point(20, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(559, 456)
        Me.Panel1.TabIndex = 1
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(20, 14)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(144, 16)
        Me.chkSelectAll.TabIndex = 0
        Me.chkSelectAll.Text = "Select all worksheets"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtPrefixConnect)
        Me.TabPage3.Controls.Add(Me.txtPostfixConnect)
        Me.TabPage3.Controls.Add(Me.lblCreateExcelState)
        Me.TabPage3.Controls.Add(Me.gbxSaveFileType)
        Me.TabPage3.Controls.Add(Me.btnNext)
        Me.TabPage3.Controls.Add(Me.txtNamePostfix)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.txtNamePrefix)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.txtShowSaveFilePath)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.btnCreateFile)
        Me.TabPage3.Controls.Add(Me.btnSelectFolder)
        Me.TabPage3.Controls.Add(Me.btnPrevious)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(646, 538)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Step 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblCreateExcelState
        '
        Me.lblCreateExcelState.AutoSize = True
        Me.lblCreateExcelState.Location = New System.Drawing.Point(130, 329)
        Me.lblCreateExcelState.Name = "lblCreateExcelState"
        Me.lblCreateExcelState.Size = New System.Drawing.Size(353, 12)
        Me.lblCreateExcelState.TabIndex = 14
        Me.lblCreateExcelState.Text = "Each excel file will be created as name of worksheet in your folder!!!"
        '
        'gbxSaveFileType
        '
        Me.gbxSaveFileType.Controls.Add(Me.rbnSaveXlsx)
        Me.gbxSaveFileType.Controls.Add(Me.rbnSaveXls)
        Me.gbxSaveFileType.Location = New System.Drawing.Point(30, 206)
        Me.gbxSaveFileType.Name = "gbxSaveFileType"
        Me.gbxSaveFileType.Size = New System.Drawing.Size(483, 48)
        Me.gbxSaveFileType.TabIndex = 13
        Me.gbxSaveFileType.TabStop = False
        Me.gbxSaveFileType.Text = "Save file type"
        '
        'rbnSaveXlsx
        '
        Me.rbnSaveXlsx.AutoSize = True
        Me.rbnSaveXlsx.Location = New System.Drawing.Point(126, 18)
        Me.rbnSaveXlsx.Name = "rbnSaveXlsx"
        Me.rbnSaveXlsx.Size = New System.Drawing.Size(47, 16)
        Me.rbnSaveXlsx.TabIndex = 1
        Me.rbnSaveXlsx.TabStop = True
        Me.rbnSaveXlsx.Text = "XLSX"
        Me.rbnSaveXlsx.UseVisualStyleBackColor = True
        '
        'rbnSaveXls
        '
        Me.rbnSaveXls.AutoSize = True
        Me.rbnSaveXls.Location = New System.Drawing.Point(34, 18)
        Me.rbnSaveXls.Name = "rbnSaveXls"
        Me.rbnSaveXls.Size = New System.Drawing.Size(41, 16)
        Me.rbnSaveXls.TabIndex = 0
        Me.rbnSaveXls.TabStop = True
        Me.rbnSaveXls.Text = "XLS"
        Me.rbnSaveXls.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(538, 431)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 12
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'txtNamePostfix
        '
        Me.txtNamePostfix.Location = New System.Drawing.Point(292, 130)
        Me.txtNamePostfix.Name = "txtNamePostfix"
        Me.txtNamePostfix.Size = New System.Drawing.Size(67, 21)
        Me.txtNamePostfix.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(228, 133)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Postfix name"
        '
        'txtNamePrefix
        '
        Me.txtNamePrefix.Location = New System.Drawing.Point(87, 130)
        Me.txtNamePrefix.Name = "txtNamePrefix"
        Me.txtNamePrefix.Size = New System.Drawing.Size(67, 21)
        Me.txtNamePrefix.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Prefix name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(533, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Third: please define prefix name and postfix name of new excel file which will be" & _
    " created"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(497, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Second: please select a folder which you are going to save all newly created exce" & _
    "l file(s) into."
        '
        'txtShowSaveFilePath
        '
        Me.txtShowSaveFilePath.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtShowSaveFilePath.Location = New System.Drawing.Point(34, 60)
        Me.txtShowSaveFilePath.Name = "txtShowSaveFilePath"
        Me.txtShowSaveFilePath.ReadOnly = True
        Me.txtShowSaveFilePath.Size = New System.Drawing.Size(473, 21)
        Me.txtShowSaveFilePath.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(263, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "First: click this button on the right side to select a folder"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 302)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(473, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Fourth: click this button to start split your excel file into several excel files"
        '
        'btnCreateFile
        '
        Me.btnCreateFile.Location = New System.Drawing.Point(426, 297)
        Me.btnCreateFile.Name = "btnCreateFile"
        Me.btnCreateFile.Size = New System.Drawing.Size(87, 23)
        Me.btnCreateFile.TabIndex = 2
        Me.btnCreateFile.Text = "Create File"
        Me.btnCreateFile.UseVisualStyleBackColor = True
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.Location = New System.Drawing.Point(512, 56)
        Me.btnSelectFolder.Name = "btnSelectFolder"
        Me.btnSelectFolder.Size = New System.Drawing.Size(101, 25)
        Me.btnSelectFolder.TabIndex = 1
        Me.btnSelectFolder.Text = "Select Folder"
        Me.btnSelectFolder.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(538, 466)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 0
        Me.btnPrevious.Text = "Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtPostfixConnect
        '
        Me.txtPostfixConnect.Location = New System.Drawing.Point(365, 130)
        Me.txtPostfixConnect.Name = "txtPostfixConnect"
        Me.txtPostfixConnect.Size = New System.Drawing.Size(65, 21)
        Me.txtPostfixConnect.TabIndex = 14
        '
        'txtPrefixConnect
        '
        Me.txtPrefixConnect.Location = New System.Drawing.Point(160, 130)
        Me.txtPrefixConnect.Name = "txtPrefixConnect"
        Me.txtPrefixConnect.Size = New System.Drawing.Size(62, 21)
        Me.txtPrefixConnect.TabIndex = 15
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegisterToolStripMenuItem1, Me.HelpToolStripMenuItem, Me.MoreToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(654, 24)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'RegisterToolStripMenuItem1
        '
        Me.RegisterToolStripMenuItem1.Name = "RegisterToolStripMenuItem1"
        Me.RegisterToolStripMenuItem1.Size = New System.Drawing.Size(65, 20)
        Me.RegisterToolStripMenuItem1.Text = "Regiester"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'MoreToolStripMenuItem
        '
        Me.MoreToolStripMenuItem.Name = "MoreToolStripMenuItem"
        Me.MoreToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.MoreToolStripMenuItem.Text = "More...."
        '
        'frmSplitExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 588)
        Me.Controls.Add(Me.tbcSteps)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSplitExcel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Split Excel"
        Me.tbcSteps.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.gbxSaveFileType.ResumeLayout(False)
        Me.gbxSaveFileType.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbcSteps As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOpenExcelFile As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnSelectFolder As System.Windows.Forms.Button
    Friend WithEvents txtShowSaveFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCreateFile As System.Windows.Forms.Button
    Friend WithEvents txtNamePostfix As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNamePrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gbxSaveFileType As System.Windows.Forms.GroupBox
    Friend WithEvents rbnSaveXlsx As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSaveXls As System.Windows.Forms.RadioButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtPostfixConnect As System.Windows.Forms.TextBox
    Friend WithEvents txtPrefixConnect As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RegisterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenFile As System.Windows.Forms.Button
    Friend WithEvents txtFilePathName As System.Windows.Forms.TextBox
    Friend WithEvents MoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblReadExcelState As System.Windows.Forms.Label
    Friend WithEvents lblCreateExcelState As System.Windows.Forms.Label

End Class
