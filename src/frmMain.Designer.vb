Partial Public Class frmMain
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
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents btnNew As System.Windows.Forms.Button
	Friend WithEvents c1 As System.Windows.Forms.Label
	Friend WithEvents c4 As System.Windows.Forms.Label
	Friend WithEvents c3 As System.Windows.Forms.Label
	Friend WithEvents c2 As System.Windows.Forms.Label
	Friend WithEvents c5 As System.Windows.Forms.Label
	Friend WithEvents c6 As System.Windows.Forms.Label
	Friend WithEvents txtOut As System.Windows.Forms.TextBox
	Friend WithEvents btnTM As System.Windows.Forms.Button
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents btnOpen As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.c1 = New System.Windows.Forms.Label
		Me.c4 = New System.Windows.Forms.Label
		Me.c3 = New System.Windows.Forms.Label
		Me.c2 = New System.Windows.Forms.Label
		Me.c5 = New System.Windows.Forms.Label
		Me.c6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.btnNew = New System.Windows.Forms.Button
		Me.txtOut = New System.Windows.Forms.TextBox
		Me.btnTM = New System.Windows.Forms.Button
		Me.btnSave = New System.Windows.Forms.Button
		Me.btnOpen = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'c1
		'
		Me.c1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c1.ForeColor = System.Drawing.Color.Lime
		Me.c1.Location = New System.Drawing.Point(8, 5)
		Me.c1.Name = "c1"
		Me.c1.Size = New System.Drawing.Size(16, 23)
		Me.c1.TabIndex = 0
		Me.c1.Text = "8"
		'
		'c4
		'
		Me.c4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c4.ForeColor = System.Drawing.Color.Lime
		Me.c4.Location = New System.Drawing.Point(72, 5)
		Me.c4.Name = "c4"
		Me.c4.Size = New System.Drawing.Size(16, 23)
		Me.c4.TabIndex = 1
		Me.c4.Text = "8"
		'
		'c3
		'
		Me.c3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c3.ForeColor = System.Drawing.Color.Lime
		Me.c3.Location = New System.Drawing.Point(40, 5)
		Me.c3.Name = "c3"
		Me.c3.Size = New System.Drawing.Size(16, 23)
		Me.c3.TabIndex = 2
		Me.c3.Text = "8"
		'
		'c2
		'
		Me.c2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c2.ForeColor = System.Drawing.Color.Lime
		Me.c2.Location = New System.Drawing.Point(24, 5)
		Me.c2.Name = "c2"
		Me.c2.Size = New System.Drawing.Size(16, 23)
		Me.c2.TabIndex = 3
		Me.c2.Text = "8"
		'
		'c5
		'
		Me.c5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c5.ForeColor = System.Drawing.Color.Lime
		Me.c5.Location = New System.Drawing.Point(88, 5)
		Me.c5.Name = "c5"
		Me.c5.Size = New System.Drawing.Size(16, 23)
		Me.c5.TabIndex = 4
		Me.c5.Text = "8"
		'
		'c6
		'
		Me.c6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c6.ForeColor = System.Drawing.Color.Lime
		Me.c6.Location = New System.Drawing.Point(104, 5)
		Me.c6.Name = "c6"
		Me.c6.Size = New System.Drawing.Size(16, 23)
		Me.c6.TabIndex = 5
		Me.c6.Text = "8"
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.Lime
		Me.Label7.Location = New System.Drawing.Point(56, 5)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(16, 23)
		Me.Label7.TabIndex = 6
		Me.Label7.Text = "-"
		'
		'btnNew
		'
		Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnNew.ForeColor = System.Drawing.Color.Lime
		Me.btnNew.Location = New System.Drawing.Point(8, 29)
		Me.btnNew.Name = "btnNew"
		Me.btnNew.Size = New System.Drawing.Size(187, 23)
		Me.btnNew.TabIndex = 7
		Me.btnNew.Text = "- New -"
		'
		'txtOut
		'
		Me.txtOut.Location = New System.Drawing.Point(131, 5)
		Me.txtOut.Name = "txtOut"
		Me.txtOut.Size = New System.Drawing.Size(64, 20)
		Me.txtOut.TabIndex = 8
		Me.txtOut.Text = ""
		Me.txtOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'btnTM
		'
		Me.btnTM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnTM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnTM.ForeColor = System.Drawing.Color.Lime
		Me.btnTM.Location = New System.Drawing.Point(208, 5)
		Me.btnTM.Name = "btnTM"
		Me.btnTM.Size = New System.Drawing.Size(112, 20)
		Me.btnTM.TabIndex = 9
		Me.btnTM.Text = "Top Most -"
		'
		'btnSave
		'
		Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSave.ForeColor = System.Drawing.Color.Lime
		Me.btnSave.Location = New System.Drawing.Point(208, 30)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(112, 20)
		Me.btnSave.TabIndex = 10
		Me.btnSave.Text = "Save FIG"
		'
		'btnOpen
		'
		Me.btnOpen.Dock = System.Windows.Forms.DockStyle.Right
		Me.btnOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnOpen.ForeColor = System.Drawing.Color.Lime
		Me.btnOpen.Location = New System.Drawing.Point(202, 0)
		Me.btnOpen.Name = "btnOpen"
		Me.btnOpen.Size = New System.Drawing.Size(8, 56)
		Me.btnOpen.TabIndex = 11
		Me.btnOpen.Text = "|"
		Me.btnOpen.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmMain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.Black
		Me.ClientSize = New System.Drawing.Size(210, 56)
		Me.Controls.Add(Me.btnOpen)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.btnTM)
		Me.Controls.Add(Me.txtOut)
		Me.Controls.Add(Me.btnNew)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.c6)
		Me.Controls.Add(Me.c5)
		Me.Controls.Add(Me.c2)
		Me.Controls.Add(Me.c3)
		Me.Controls.Add(Me.c4)
		Me.Controls.Add(Me.c1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "frmMain"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Random FIG"
		Me.ResumeLayout(False)

	End Sub

End Class
