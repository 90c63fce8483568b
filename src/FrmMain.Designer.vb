Partial Class FrmMain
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtsite As System.Windows.Forms.TextBox
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents Sitebox As System.Windows.Forms.ListBox
    Friend WithEvents BtnRemove As System.Windows.Forms.Button
    Friend WithEvents BtnOptions As System.Windows.Forms.Button
    Friend WithEvents BtnInfo As System.Windows.Forms.Button
    Friend WithEvents TmrBlock As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtsite = New System.Windows.Forms.TextBox
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.Sitebox = New System.Windows.Forms.ListBox
        Me.BtnRemove = New System.Windows.Forms.Button
        Me.BtnOptions = New System.Windows.Forms.Button
        Me.BtnInfo = New System.Windows.Forms.Button
        Me.TmrBlock = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Websites"
        '
        'txtsite
        '
        Me.txtsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtsite.Font = New System.Drawing.Font("Sylfaen", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsite.Location = New System.Drawing.Point(24, 40)
        Me.txtsite.Name = "txtsite"
        Me.txtsite.Size = New System.Drawing.Size(200, 23)
        Me.txtsite.TabIndex = 0
        Me.txtsite.Text = ""
        '
        'BtnAdd
        '
        Me.BtnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.BtnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAdd.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.ForeColor = System.Drawing.Color.Gray
        Me.BtnAdd.Location = New System.Drawing.Point(240, 40)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(96, 24)
        Me.BtnAdd.TabIndex = 1
        Me.BtnAdd.Text = "&Add"
        '
        'Sitebox
        '
        Me.Sitebox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sitebox.Font = New System.Drawing.Font("Sylfaen", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sitebox.Location = New System.Drawing.Point(24, 80)
        Me.Sitebox.Name = "Sitebox"
        Me.Sitebox.Size = New System.Drawing.Size(200, 200)
        Me.Sitebox.TabIndex = 2
        '
        'BtnRemove
        '
        Me.BtnRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.BtnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRemove.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemove.ForeColor = System.Drawing.Color.Gray
        Me.BtnRemove.Location = New System.Drawing.Point(240, 80)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(96, 24)
        Me.BtnRemove.TabIndex = 3
        Me.BtnRemove.Text = "&Remove"
        '
        'BtnOptions
        '
        Me.BtnOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.BtnOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOptions.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOptions.ForeColor = System.Drawing.Color.Gray
        Me.BtnOptions.Location = New System.Drawing.Point(240, 224)
        Me.BtnOptions.Name = "BtnOptions"
        Me.BtnOptions.Size = New System.Drawing.Size(96, 24)
        Me.BtnOptions.TabIndex = 4
        Me.BtnOptions.Text = "&Options"
        '
        'BtnInfo
        '
        Me.BtnInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.BtnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInfo.Font = New System.Drawing.Font("Sylfaen", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInfo.ForeColor = System.Drawing.Color.Gray
        Me.BtnInfo.Location = New System.Drawing.Point(240, 256)
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.Size = New System.Drawing.Size(96, 24)
        Me.BtnInfo.TabIndex = 5
        Me.BtnInfo.Text = "More Info?"
        '
        'TmrBlock
        '
        Me.TmrBlock.Enabled = True
        Me.TmrBlock.Interval = 3000
        '
        'FrmMain
        '
        Me.AcceptButton = Me.BtnAdd
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(360, 304)
        Me.Controls.Add(Me.BtnInfo)
        Me.Controls.Add(Me.BtnOptions)
        Me.Controls.Add(Me.BtnRemove)
        Me.Controls.Add(Me.Sitebox)
        Me.Controls.Add(Me.BtnAdd)
        Me.Controls.Add(Me.txtsite)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.Text = "SchoolMarm 1.0"
        Me.ResumeLayout(False)

    End Sub

End Class
