Partial Class ConfiguracionSistema
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Designer variable used to keep track of non-visual components.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' Disposes resources used by the form.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Private label1 As System.Windows.Forms.Label
	Public numericUpDown1 As System.Windows.Forms.NumericUpDown
	Private label2 As System.Windows.Forms.Label
	Public panel1 As System.Windows.Forms.Panel
	Private button3 As System.Windows.Forms.Button
	Private button1 As System.Windows.Forms.Button
	Private button2 As System.Windows.Forms.Button
	Public colorDialog1 As System.Windows.Forms.ColorDialog
	
	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	Private Sub InitializeComponent()
		Me.label1 = New System.Windows.Forms.Label
		Me.numericUpDown1 = New System.Windows.Forms.NumericUpDown
		Me.label2 = New System.Windows.Forms.Label
		Me.panel1 = New System.Windows.Forms.Panel
		Me.button3 = New System.Windows.Forms.Button
		Me.button1 = New System.Windows.Forms.Button
		Me.button2 = New System.Windows.Forms.Button
		Me.colorDialog1 = New System.Windows.Forms.ColorDialog
		CType(Me.numericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'label1
		'
		Me.label1.Location = New System.Drawing.Point(12, 18)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(210, 16)
		Me.label1.TabIndex = 0
		Me.label1.Text = "Número de Decimales:"
		'
		'numericUpDown1
		'
		Me.numericUpDown1.Location = New System.Drawing.Point(228, 16)
		Me.numericUpDown1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.numericUpDown1.Name = "numericUpDown1"
		Me.numericUpDown1.Size = New System.Drawing.Size(60, 20)
		Me.numericUpDown1.TabIndex = 1
		'
		'label2
		'
		Me.label2.Location = New System.Drawing.Point(12, 48)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(210, 16)
		Me.label2.TabIndex = 2
		Me.label2.Text = "Color Columna GradoMinutoSegundo:"
		'
		'panel1
		'
		Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.panel1.Location = New System.Drawing.Point(228, 46)
		Me.panel1.Name = "panel1"
		Me.panel1.Size = New System.Drawing.Size(20, 20)
		Me.panel1.TabIndex = 3
		'
		'button3
		'
		Me.button3.Location = New System.Drawing.Point(254, 44)
		Me.button3.Name = "button3"
		Me.button3.Size = New System.Drawing.Size(34, 23)
		Me.button3.TabIndex = 4
		Me.button3.Text = "..."
		Me.button3.UseVisualStyleBackColor = true
		AddHandler Me.button3.Click, AddressOf Me.Button3Click
		'
		'button1
		'
		Me.button1.Location = New System.Drawing.Point(62, 84)
		Me.button1.Name = "button1"
		Me.button1.Size = New System.Drawing.Size(75, 23)
		Me.button1.TabIndex = 5
		Me.button1.Text = "Aceptar"
		Me.button1.UseVisualStyleBackColor = true
		AddHandler Me.button1.Click, AddressOf Me.Button1Click
		'
		'button2
		'
		Me.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.button2.Location = New System.Drawing.Point(169, 84)
		Me.button2.Name = "button2"
		Me.button2.Size = New System.Drawing.Size(75, 23)
		Me.button2.TabIndex = 6
		Me.button2.Text = "Cancelar"
		Me.button2.UseVisualStyleBackColor = true
		'
		'ConfiguracionSistema
		'
		Me.AcceptButton = Me.button1
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.button2
		Me.ClientSize = New System.Drawing.Size(306, 125)
		Me.Controls.Add(Me.button2)
		Me.Controls.Add(Me.button1)
		Me.Controls.Add(Me.button3)
		Me.Controls.Add(Me.panel1)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.numericUpDown1)
		Me.Controls.Add(Me.label1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "ConfiguracionSistema"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Sistema"
		CType(Me.numericUpDown1, System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
	End Sub
End Class
