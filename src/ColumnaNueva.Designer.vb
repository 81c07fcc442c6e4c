Partial Class ColumnaNueva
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
	Private button2 As System.Windows.Forms.Button
	Private label1 As System.Windows.Forms.Label
	Public textBox1 As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Public comboBox1 As System.Windows.Forms.ComboBox
	Private button1 As System.Windows.Forms.Button
	
	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ColumnaNueva))
		Me.button1 = New System.Windows.Forms.Button
		Me.comboBox1 = New System.Windows.Forms.ComboBox
		Me.label2 = New System.Windows.Forms.Label
		Me.textBox1 = New System.Windows.Forms.TextBox
		Me.label1 = New System.Windows.Forms.Label
		Me.button2 = New System.Windows.Forms.Button
		Me.SuspendLayout
		'
		'button1
		'
		Me.button1.Location = New System.Drawing.Point(52, 80)
		Me.button1.Name = "button1"
		Me.button1.Size = New System.Drawing.Size(75, 23)
		Me.button1.TabIndex = 10
		Me.button1.Text = "Aceptar"
		Me.button1.UseVisualStyleBackColor = true
		AddHandler Me.button1.Click, AddressOf Me.Button1Click
		'
		'comboBox1
		'
		Me.comboBox1.FormattingEnabled = true
		Me.comboBox1.Items.AddRange(New Object() {"GradoMinutoSegundo", "Sin Formato"})
		Me.comboBox1.Location = New System.Drawing.Point(119, 43)
		Me.comboBox1.Name = "comboBox1"
		Me.comboBox1.Size = New System.Drawing.Size(153, 21)
		Me.comboBox1.TabIndex = 9
		AddHandler Me.comboBox1.SelectedIndexChanged, AddressOf Me.ComboBox1SelectedIndexChanged
		'
		'label2
		'
		Me.label2.Location = New System.Drawing.Point(12, 45)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(100, 19)
		Me.label2.TabIndex = 8
		Me.label2.Text = "Formato:"
		'
		'textBox1
		'
		Me.textBox1.Location = New System.Drawing.Point(119, 18)
		Me.textBox1.Name = "textBox1"
		Me.textBox1.Size = New System.Drawing.Size(153, 20)
		Me.textBox1.TabIndex = 7
		'
		'label1
		'
		Me.label1.Location = New System.Drawing.Point(12, 18)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(100, 16)
		Me.label1.TabIndex = 6
		Me.label1.Text = "Nombre Columna: "
		'
		'button2
		'
		Me.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.button2.Location = New System.Drawing.Point(159, 80)
		Me.button2.Name = "button2"
		Me.button2.Size = New System.Drawing.Size(75, 23)
		Me.button2.TabIndex = 11
		Me.button2.Text = "Cancelar"
		Me.button2.UseVisualStyleBackColor = true
		'
		'ColumnaNueva
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(286, 125)
		Me.Controls.Add(Me.button2)
		Me.Controls.Add(Me.button1)
		Me.Controls.Add(Me.comboBox1)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.textBox1)
		Me.Controls.Add(Me.label1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.MaximizeBox = false
		Me.MaximumSize = New System.Drawing.Size(292, 157)
		Me.MinimizeBox = false
		Me.MinimumSize = New System.Drawing.Size(292, 157)
		Me.Name = "ColumnaNueva"
		Me.Text = "Galranix: Columna Nueva"
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
End Class
