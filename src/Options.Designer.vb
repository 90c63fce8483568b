<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttime As System.Windows.Forms.TextBox
    Friend WithEvents chkTime As System.Windows.Forms.CheckBox
    Friend WithEvents RBLIMIT As System.Windows.Forms.RadioButton
    Friend WithEvents RBAllow As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chklogfailed As System.Windows.Forms.CheckBox
    Friend WithEvents chklogall As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BtnViewLog As System.Windows.Forms.Button
    Friend WithEvents btnlog As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtlog As System.Windows.Forms.TextBox
    Friend WithEvents BtnInfo As System.Windows.Forms.Button
    Friend WithEvents btnPass As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ChkWindows As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Options))
        Me.btnsave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chklogfailed = New System.Windows.Forms.CheckBox
        Me.chklogall = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txttime = New System.Windows.Forms.TextBox
        Me.chkTime = New System.Windows.Forms.CheckBox
        Me.RBLIMIT = New System.Windows.Forms.RadioButton
        Me.RBAllow = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.BtnViewLog = New System.Windows.Forms.Button
        Me.btnlog = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtlog = New System.Windows.Forms.TextBox
        Me.BtnInfo = New System.Windows.Forms.Button
        Me.btnPass = New System.Windows.Forms.Button
        Me.ChkWindows = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'btnsave
        '
        Me.btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btnsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsave.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.Gray
        Me.btnsave.Location = New System.Drawing.Point(152, 400)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(80, 24)
        Me.btnsave.TabIndex = 11
        Me.btnsave.Text = "&Save"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Gray
        Me.btnCancel.Location = New System.Drawing.Point(240, 400)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "&Cancel"
        '
        'chklogfailed
        '
        Me.chklogfailed.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.chklogfailed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chklogfailed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklogfailed.Location = New System.Drawing.Point(40, 248)
        Me.chklogfailed.Name = "chklogfailed"
        Me.chklogfailed.Size = New System.Drawing.Size(136, 24)
        Me.chklogfailed.TabIndex = 5
        Me.chklogfailed.Text = "Log failed attempts"
        '
        'chklogall
        '
        Me.chklogall.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.chklogall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chklogall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklogall.Location = New System.Drawing.Point(40, 272)
        Me.chklogall.Name = "chklogall"
        Me.chklogall.Size = New System.Drawing.Size(112, 24)
        Me.chklogall.TabIndex = 6
        Me.chklogall.Text = "Log time"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Amount of time:"
        '
        'txttime
        '
        Me.txttime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttime.Enabled = False
        Me.txttime.Font = New System.Drawing.Font("Sylfaen", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttime.Location = New System.Drawing.Point(40, 160)
        Me.txttime.Name = "txttime"
        Me.txttime.Size = New System.Drawing.Size(120, 23)
        Me.txttime.TabIndex = 3
        Me.txttime.Text = ""
        '
        'chkTime
        '
        Me.chkTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.chkTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime.Location = New System.Drawing.Point(40, 107)
        Me.chkTime.Name = "chkTime"
        Me.chkTime.Size = New System.Drawing.Size(144, 24)
        Me.chkTime.TabIndex = 2
        Me.chkTime.Text = "Limit time per day"
        '
        'RBLIMIT
        '
        Me.RBLIMIT.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.RBLIMIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBLIMIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBLIMIT.Location = New System.Drawing.Point(40, 77)
        Me.RBLIMIT.Name = "RBLIMIT"
        Me.RBLIMIT.Size = New System.Drawing.Size(144, 24)
        Me.RBLIMIT.TabIndex = 1
        Me.RBLIMIT.Text = "Allow none except list"
        '
        'RBAllow
        '
        Me.RBAllow.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.RBAllow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBAllow.Location = New System.Drawing.Point(40, 48)
        Me.RBAllow.Name = "RBAllow"
        Me.RBAllow.Size = New System.Drawing.Size(136, 24)
        Me.RBAllow.TabIndex = 0
        Me.RBAllow.Text = "Allow all except list"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(464, 440)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(168, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "** Minutes Ex: 60"
        '
        'BtnViewLog
        '
        Me.BtnViewLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.BtnViewLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnViewLog.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewLog.ForeColor = System.Drawing.Color.Gray
        Me.BtnViewLog.Location = New System.Drawing.Point(224, 248)
        Me.BtnViewLog.Name = "BtnViewLog"
        Me.BtnViewLog.Size = New System.Drawing.Size(96, 24)
        Me.BtnViewLog.TabIndex = 9
        Me.BtnViewLog.Text = "View Log"
        '
        'btnlog
        '
        Me.btnlog.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btnlog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnlog.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlog.ForeColor = System.Drawing.Color.Gray
        Me.btnlog.Location = New System.Drawing.Point(240, 352)
        Me.btnlog.Name = "btnlog"
        Me.btnlog.Size = New System.Drawing.Size(80, 24)
        Me.btnlog.TabIndex = 8
        Me.btnlog.Text = "Browse"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 304)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Log location"
        '
        'txtlog
        '
        Me.txtlog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtlog.Font = New System.Drawing.Font("Sylfaen", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlog.Location = New System.Drawing.Point(40, 328)
        Me.txtlog.Name = "txtlog"
        Me.txtlog.Size = New System.Drawing.Size(280, 23)
        Me.txtlog.TabIndex = 7
        Me.txtlog.Text = ""
        '
        'BtnInfo
        '
        Me.BtnInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.BtnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInfo.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInfo.ForeColor = System.Drawing.Color.Gray
        Me.BtnInfo.Location = New System.Drawing.Point(224, 112)
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.Size = New System.Drawing.Size(96, 24)
        Me.BtnInfo.TabIndex = 4
        Me.BtnInfo.Text = "More Info?"
        '
        'btnPass
        '
        Me.btnPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btnPass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPass.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPass.ForeColor = System.Drawing.Color.Gray
        Me.btnPass.Location = New System.Drawing.Point(224, 280)
        Me.btnPass.Name = "btnPass"
        Me.btnPass.Size = New System.Drawing.Size(96, 24)
        Me.btnPass.TabIndex = 10
        Me.btnPass.Text = "&Passwords"
        '
        'ChkWindows
        '
        Me.ChkWindows.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ChkWindows.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkWindows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkWindows.Location = New System.Drawing.Point(184, 47)
        Me.ChkWindows.Name = "ChkWindows"
        Me.ChkWindows.Size = New System.Drawing.Size(136, 24)
        Me.ChkWindows.TabIndex = 25
        Me.ChkWindows.Text = "Start with Windows"
        '
        'Options
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(360, 430)
        Me.Controls.Add(Me.ChkWindows)
        Me.Controls.Add(Me.btnPass)
        Me.Controls.Add(Me.BtnInfo)
        Me.Controls.Add(Me.BtnViewLog)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txttime)
        Me.Controls.Add(Me.chkTime)
        Me.Controls.Add(Me.RBLIMIT)
        Me.Controls.Add(Me.RBAllow)
        Me.Controls.Add(Me.btnlog)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtlog)
        Me.Controls.Add(Me.chklogfailed)
        Me.Controls.Add(Me.chklogall)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Options"
        Me.Text = "SchoolMarm 1.0 - Options"
        Me.ResumeLayout(False)

    End Sub
End Class
