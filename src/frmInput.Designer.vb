<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GB2 = New System.Windows.Forms.GroupBox()
        Me.ListBoxShow = New System.Windows.Forms.ListBox()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnThink = New System.Windows.Forms.Button()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Speak = New System.Windows.Forms.Button()
        Me.GB2.SuspendLayout()
        Me.GB1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(9, 311)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(509, 23)
        Me.ProgressBar1.TabIndex = 5
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.ListBoxShow)
        Me.GB2.Location = New System.Drawing.Point(12, 340)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(509, 319)
        Me.GB2.TabIndex = 4
        Me.GB2.TabStop = False
        Me.GB2.Text = "Output"
        '
        'ListBoxShow
        '
        Me.ListBoxShow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxShow.Font = New System.Drawing.Font("Georgia", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxShow.FormattingEnabled = True
        Me.ListBoxShow.HorizontalScrollbar = True
        Me.ListBoxShow.ItemHeight = 18
        Me.ListBoxShow.Location = New System.Drawing.Point(3, 16)
        Me.ListBoxShow.Name = "ListBoxShow"
        Me.ListBoxShow.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListBoxShow.Size = New System.Drawing.Size(503, 300)
        Me.ListBoxShow.TabIndex = 1
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.Speak)
        Me.GB1.Controls.Add(Me.btnReset)
        Me.GB1.Controls.Add(Me.btnThink)
        Me.GB1.Controls.Add(Me.txtInput)
        Me.GB1.Location = New System.Drawing.Point(27, 227)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(478, 78)
        Me.GB1.TabIndex = 3
        Me.GB1.TabStop = False
        Me.GB1.Text = "Input"
        '
        'btnReset
        '
        Me.btnReset.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnReset.Location = New System.Drawing.Point(91, 49)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 2
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnThink
        '
        Me.btnThink.Location = New System.Drawing.Point(10, 49)
        Me.btnThink.Name = "btnThink"
        Me.btnThink.Size = New System.Drawing.Size(75, 23)
        Me.btnThink.TabIndex = 1
        Me.btnThink.Text = "Process"
        Me.btnThink.UseVisualStyleBackColor = True
        '
        'txtInput
        '
        Me.txtInput.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtInput.ForeColor = System.Drawing.Color.Lime
        Me.txtInput.Location = New System.Drawing.Point(10, 19)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(461, 20)
        Me.txtInput.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.globe_light_3d_desktop_backgrounds_wallpaper_normal
        Me.PictureBox1.Location = New System.Drawing.Point(15, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(503, 209)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Speak
        '
        Me.Speak.ForeColor = System.Drawing.Color.Black
        Me.Speak.Location = New System.Drawing.Point(263, 49)
        Me.Speak.Name = "Speak"
        Me.Speak.Size = New System.Drawing.Size(165, 23)
        Me.Speak.TabIndex = 3
        Me.Speak.Text = "Speech On/Off"
        Me.Speak.UseVisualStyleBackColor = True
        '
        'frmInput
        '
        Me.AcceptButton = Me.btnThink
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnReset
        Me.ClientSize = New System.Drawing.Size(534, 671)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.GB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Telberio Arlene Interpret (KAI) 2.0"
        Me.GB2.ResumeLayout(False)
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxShow As System.Windows.Forms.ListBox
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnThink As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Speak As System.Windows.Forms.Button

End Class
