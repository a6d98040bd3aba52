<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.txtFolder = New System.Windows.Forms.TextBox
        Me.btnFile = New System.Windows.Forms.Button
        Me.btnFolder = New System.Windows.Forms.Button
        Me.btnB2A = New System.Windows.Forms.Button
        Me.lblProcess = New System.Windows.Forms.Label
        Me.btnA2B = New System.Windows.Forms.Button
        Me.chkOverwrite = New System.Windows.Forms.CheckBox
        Me.sbMain = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.btnIncExc = New System.Windows.Forms.Button
        Me.btnLog = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(6, 19)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(382, 20)
        Me.txtFile.TabIndex = 0
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(6, 73)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(382, 20)
        Me.txtFolder.TabIndex = 1
        '
        'btnFile
        '
        Me.btnFile.Image = CType(resources.GetObject("btnFile.Image"), System.Drawing.Image)
        Me.btnFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFile.Location = New System.Drawing.Point(394, 19)
        Me.btnFile.Name = "btnFile"
        Me.btnFile.Size = New System.Drawing.Size(96, 32)
        Me.btnFile.TabIndex = 2
        Me.btnFile.Text = "&Select File"
        Me.btnFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnFile, "Select a file to convert")
        '
        'btnFolder
        '
        Me.btnFolder.Image = CType(resources.GetObject("btnFolder.Image"), System.Drawing.Image)
        Me.btnFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFolder.Location = New System.Drawing.Point(394, 73)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(96, 32)
        Me.btnFolder.TabIndex = 3
        Me.btnFolder.Text = "Select &Folder"
        Me.btnFolder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnFolder, "Select a folder to convert")
        '
        'btnB2A
        '
        Me.btnB2A.Image = CType(resources.GetObject("btnB2A.Image"), System.Drawing.Image)
        Me.btnB2A.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnB2A.Location = New System.Drawing.Point(12, 182)
        Me.btnB2A.Name = "btnB2A"
        Me.btnB2A.Size = New System.Drawing.Size(152, 40)
        Me.btnB2A.TabIndex = 4
        Me.btnB2A.Text = "&Convert 2 Ascii"
        Me.ToolTip1.SetToolTip(Me.btnB2A, "Convert back to readable text")
        '
        'lblProcess
        '
        Me.lblProcess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProcess.Location = New System.Drawing.Point(12, 131)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(370, 48)
        Me.lblProcess.TabIndex = 5
        Me.lblProcess.Text = "Processing :"
        '
        'btnA2B
        '
        Me.btnA2B.Image = CType(resources.GetObject("btnA2B.Image"), System.Drawing.Image)
        Me.btnA2B.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnA2B.Location = New System.Drawing.Point(170, 182)
        Me.btnA2B.Name = "btnA2B"
        Me.btnA2B.Size = New System.Drawing.Size(152, 40)
        Me.btnA2B.TabIndex = 6
        Me.btnA2B.Text = "&Convert 2 Binary"
        Me.ToolTip1.SetToolTip(Me.btnA2B, "Convert to binary type file")
        '
        'chkOverwrite
        '
        Me.chkOverwrite.Location = New System.Drawing.Point(246, 45)
        Me.chkOverwrite.Name = "chkOverwrite"
        Me.chkOverwrite.Size = New System.Drawing.Size(142, 22)
        Me.chkOverwrite.TabIndex = 7
        Me.chkOverwrite.Text = "Overwrite Original"
        '
        'sbMain
        '
        Me.sbMain.Location = New System.Drawing.Point(0, 230)
        Me.sbMain.Name = "sbMain"
        Me.sbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.sbMain.ShowPanels = True
        Me.sbMain.Size = New System.Drawing.Size(520, 22)
        Me.sbMain.SizingGrip = False
        Me.sbMain.TabIndex = 8
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel1.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 10
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel2.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 10
        '
        'btnIncExc
        '
        Me.btnIncExc.Location = New System.Drawing.Point(388, 131)
        Me.btnIncExc.Name = "btnIncExc"
        Me.btnIncExc.Size = New System.Drawing.Size(120, 48)
        Me.btnIncExc.TabIndex = 9
        Me.btnIncExc.Text = "I&ncludes / Excludes"
        Me.ToolTip1.SetToolTip(Me.btnIncExc, "Add Includes & Excluded file extentions")
        '
        'btnLog
        '
        Me.btnLog.Image = CType(resources.GetObject("btnLog.Image"), System.Drawing.Image)
        Me.btnLog.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLog.Location = New System.Drawing.Point(356, 182)
        Me.btnLog.Name = "btnLog"
        Me.btnLog.Size = New System.Drawing.Size(152, 40)
        Me.btnLog.TabIndex = 10
        Me.btnLog.Text = "Show Log"
        Me.ToolTip1.SetToolTip(Me.btnLog, "Show the results log")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(128, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 11
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtFile)
        Me.GroupBox1.Controls.Add(Me.txtFolder)
        Me.GroupBox1.Controls.Add(Me.btnFile)
        Me.GroupBox1.Controls.Add(Me.btnFolder)
        Me.GroupBox1.Controls.Add(Me.chkOverwrite)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(496, 116)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select File(s)"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 252)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnLog)
        Me.Controls.Add(Me.btnIncExc)
        Me.Controls.Add(Me.sbMain)
        Me.Controls.Add(Me.btnA2B)
        Me.Controls.Add(Me.lblProcess)
        Me.Controls.Add(Me.btnB2A)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Ascii 2 Binary"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnFile As System.Windows.Forms.Button
    Friend WithEvents btnFolder As System.Windows.Forms.Button
    Friend WithEvents btnB2A As System.Windows.Forms.Button
    Friend WithEvents btnA2B As System.Windows.Forms.Button
    Friend WithEvents chkOverwrite As System.Windows.Forms.CheckBox
    Friend WithEvents sbMain As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnIncExc As System.Windows.Forms.Button
    Friend WithEvents btnLog As System.Windows.Forms.Button
    Friend WithEvents lblProcess As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
