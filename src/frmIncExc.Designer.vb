Partial Class frmIncExc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents lstInclude As System.Windows.Forms.ListBox
    Friend WithEvents lstExclude As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtInclude As System.Windows.Forms.TextBox
    Friend WithEvents txtExclude As System.Windows.Forms.TextBox
    Friend WithEvents btnExclude As System.Windows.Forms.Button
    Friend WithEvents btnInclude As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstInclude = New System.Windows.Forms.ListBox
        Me.lstExclude = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtInclude = New System.Windows.Forms.TextBox
        Me.txtExclude = New System.Windows.Forms.TextBox
        Me.btnExclude = New System.Windows.Forms.Button
        Me.btnInclude = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstInclude
        '
        Me.lstInclude.Enabled = False
        Me.lstInclude.Location = New System.Drawing.Point(16, 48)
        Me.lstInclude.Name = "lstInclude"
        Me.lstInclude.Size = New System.Drawing.Size(100, 134)
        Me.lstInclude.TabIndex = 0
        '
        'lstExclude
        '
        Me.lstExclude.Location = New System.Drawing.Point(136, 48)
        Me.lstExclude.Name = "lstExclude"
        Me.lstExclude.Size = New System.Drawing.Size(100, 134)
        Me.lstExclude.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(16, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Includes"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(136, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Excludes"
        '
        'txtInclude
        '
        Me.txtInclude.Enabled = False
        Me.txtInclude.Location = New System.Drawing.Point(16, 25)
        Me.txtInclude.Name = "txtInclude"
        Me.txtInclude.Size = New System.Drawing.Size(64, 20)
        Me.txtInclude.TabIndex = 4
        Me.txtInclude.Text = "*."
        '
        'txtExclude
        '
        Me.txtExclude.Location = New System.Drawing.Point(136, 25)
        Me.txtExclude.Name = "txtExclude"
        Me.txtExclude.Size = New System.Drawing.Size(64, 20)
        Me.txtExclude.TabIndex = 5
        Me.txtExclude.Text = "*."
        '
        'btnExclude
        '
        Me.btnExclude.Location = New System.Drawing.Point(200, 24)
        Me.btnExclude.Name = "btnExclude"
        Me.btnExclude.Size = New System.Drawing.Size(36, 23)
        Me.btnExclude.TabIndex = 6
        Me.btnExclude.Text = "Add"
        '
        'btnInclude
        '
        Me.btnInclude.Enabled = False
        Me.btnInclude.Location = New System.Drawing.Point(80, 24)
        Me.btnInclude.Name = "btnInclude"
        Me.btnInclude.Size = New System.Drawing.Size(36, 23)
        Me.btnInclude.TabIndex = 7
        Me.btnInclude.Text = "Add"
        '
        'frmIncExc
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(250, 200)
        Me.Controls.Add(Me.btnInclude)
        Me.Controls.Add(Me.btnExclude)
        Me.Controls.Add(Me.txtExclude)
        Me.Controls.Add(Me.txtInclude)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstExclude)
        Me.Controls.Add(Me.lstInclude)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmIncExc"
        Me.Text = "Extention Includes / Excludes"
        Me.ResumeLayout(False)

    End Sub

End Class
