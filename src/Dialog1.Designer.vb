<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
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
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.TextBox2 = New System.Windows.Forms.TextBox()
		Me.TextBox3 = New System.Windows.Forms.TextBox()
		Me.TextBox4 = New System.Windows.Forms.TextBox()
		Me.TextBox5 = New System.Windows.Forms.TextBox()
		Me.TxtAra = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.LabelAra = New System.Windows.Forms.Label()
		Me.ListBox1 = New System.Windows.Forms.ListBox()
		Me.OK_Button = New System.Windows.Forms.Button()
		Me.Cancel_Button = New System.Windows.Forms.Button()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'TextBox1
		'
		Me.TextBox1.Location = New System.Drawing.Point(108, 12)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(260, 20)
		Me.TextBox1.TabIndex = 1
		Me.TextBox1.Text = "A.KAYA"
		'
		'TextBox2
		'
		Me.TextBox2.Location = New System.Drawing.Point(108, 41)
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.Size = New System.Drawing.Size(260, 20)
		Me.TextBox2.TabIndex = 3
		'
		'TextBox3
		'
		Me.TextBox3.Location = New System.Drawing.Point(108, 70)
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.Size = New System.Drawing.Size(260, 20)
		Me.TextBox3.TabIndex = 4
		'
		'TextBox4
		'
		Me.TextBox4.Location = New System.Drawing.Point(108, 99)
		Me.TextBox4.Name = "TextBox4"
		Me.TextBox4.ReadOnly = True
		Me.TextBox4.Size = New System.Drawing.Size(260, 20)
		Me.TextBox4.TabIndex = 5
		'
		'TextBox5
		'
		Me.TextBox5.Location = New System.Drawing.Point(108, 128)
		Me.TextBox5.Name = "TextBox5"
		Me.TextBox5.ReadOnly = True
		Me.TextBox5.Size = New System.Drawing.Size(260, 20)
		Me.TextBox5.TabIndex = 5
		'
		'TxtAra
		'
		Me.TxtAra.Location = New System.Drawing.Point(108, 178)
		Me.TxtAra.Name = "TxtAra"
		Me.TxtAra.Size = New System.Drawing.Size(260, 20)
		Me.TxtAra.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(30, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(65, 13)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "TASARIMCI"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(49, 49)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(52, 13)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "SERTLİK"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(5, 78)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(93, 13)
		Me.Label3.TabIndex = 8
		Me.Label3.Text = "MW_STOCKSIZE"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(20, 107)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(73, 13)
		Me.Label4.TabIndex = 9
		Me.Label4.Text = "ZZMALZEME"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(34, 136)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(59, 13)
		Me.Label5.TabIndex = 10
		Me.Label5.Text = "MALZEME"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'LabelAra
		'
		Me.LabelAra.AutoSize = True
		Me.LabelAra.Location = New System.Drawing.Point(71, 186)
		Me.LabelAra.Name = "LabelAra"
		Me.LabelAra.Size = New System.Drawing.Size(23, 13)
		Me.LabelAra.TabIndex = 11
		Me.LabelAra.Text = "Ara"
		Me.LabelAra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ListBox1
		'
		Me.ListBox1.FormattingEnabled = True
		Me.ListBox1.Location = New System.Drawing.Point(12, 224)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(356, 173)
		Me.ListBox1.TabIndex = 12
		'
		'OK_Button
		'
		Me.OK_Button.Location = New System.Drawing.Point(212, 426)
		Me.OK_Button.Name = "OK_Button"
		Me.OK_Button.Size = New System.Drawing.Size(75, 23)
		Me.OK_Button.TabIndex = 13
		Me.OK_Button.Text = "Ok"
		Me.OK_Button.UseVisualStyleBackColor = True
		'
		'Cancel_Button
		'
		Me.Cancel_Button.Location = New System.Drawing.Point(293, 426)
		Me.Cancel_Button.Name = "Cancel_Button"
		Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
		Me.Cancel_Button.TabIndex = 14
		Me.Cancel_Button.Text = "Cancel"
		Me.Cancel_Button.UseVisualStyleBackColor = True
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
		Me.Label6.Location = New System.Drawing.Point(5, 441)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(74, 13)
		Me.Label6.TabIndex = 15
		Me.Label6.Text = "by akaya"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Dialog1
		'
		Me.ClientSize = New System.Drawing.Size(384, 461)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Cancel_Button)
		Me.Controls.Add(Me.OK_Button)
		Me.Controls.Add(Me.ListBox1)
		Me.Controls.Add(Me.LabelAra)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.TxtAra)
		Me.Controls.Add(Me.TextBox5)
		Me.Controls.Add(Me.TextBox4)
		Me.Controls.Add(Me.TextBox3)
		Me.Controls.Add(Me.TextBox2)
		Me.Controls.Add(Me.TextBox1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "Dialog1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Tag = "Nitelik Giriş Formu"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LabelAra As Label
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents TxtAra As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents byMuratozcan As Label
    Friend WithEvents Label6 As Label
End Class
