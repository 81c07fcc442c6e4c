Partial Class Calculos
	Inherits Form
	
	'''<summary>
	''' Designer variable used to keep track of non-visual components.
	'''</summary>
	Private components As System.ComponentModel.IContainer
	
	'''<summary>
	''' Disposes resources used by the form.
	'''</summary>
	'''<param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	'''<summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	'''</summary>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Calculos))
		Me.groupBox1 = New System.Windows.Forms.GroupBox()
		Me.label11 = New System.Windows.Forms.Label()
		Me.label10 = New System.Windows.Forms.Label()
		Me.comboBox9 = New System.Windows.Forms.ComboBox()
		Me.label9 = New System.Windows.Forms.Label()
		Me.comboBox4 = New System.Windows.Forms.ComboBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.comboBox3 = New System.Windows.Forms.ComboBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.comboBox2 = New System.Windows.Forms.ComboBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.comboBox1 = New System.Windows.Forms.ComboBox()
		Me.label1 = New System.Windows.Forms.Label()
		Me.groupBox2 = New System.Windows.Forms.GroupBox()
		Me.comboBox5 = New System.Windows.Forms.ComboBox()
		Me.label5 = New System.Windows.Forms.Label()
		Me.comboBox6 = New System.Windows.Forms.ComboBox()
		Me.label6 = New System.Windows.Forms.Label()
		Me.comboBox7 = New System.Windows.Forms.ComboBox()
		Me.label7 = New System.Windows.Forms.Label()
		Me.comboBox8 = New System.Windows.Forms.ComboBox()
		Me.label8 = New System.Windows.Forms.Label()
		Me.button1 = New System.Windows.Forms.Button()
		Me.label12 = New System.Windows.Forms.Label()
		Me.label13 = New System.Windows.Forms.Label()
		Me.comboBox10 = New System.Windows.Forms.ComboBox()
		Me.label14 = New System.Windows.Forms.Label()
		Me.button2 = New System.Windows.Forms.Button()
		Me.groupBox1.SuspendLayout
		Me.groupBox2.SuspendLayout
		Me.SuspendLayout
		'
		'groupBox1
		'
		Me.groupBox1.Controls.Add(Me.label11)
		Me.groupBox1.Controls.Add(Me.label10)
		Me.groupBox1.Controls.Add(Me.comboBox9)
		Me.groupBox1.Controls.Add(Me.label9)
		Me.groupBox1.Controls.Add(Me.comboBox4)
		Me.groupBox1.Controls.Add(Me.label4)
		Me.groupBox1.Controls.Add(Me.comboBox3)
		Me.groupBox1.Controls.Add(Me.label3)
		Me.groupBox1.Controls.Add(Me.comboBox2)
		Me.groupBox1.Controls.Add(Me.label2)
		Me.groupBox1.Controls.Add(Me.comboBox1)
		Me.groupBox1.Controls.Add(Me.label1)
		Me.groupBox1.Location = New System.Drawing.Point(12, 12)
		Me.groupBox1.Name = "groupBox1"
		Me.groupBox1.Size = New System.Drawing.Size(382, 171)
		Me.groupBox1.TabIndex = 0
		Me.groupBox1.TabStop = false
		Me.groupBox1.Text = "Columnas Origen:"
		'
		'label11
		'
		Me.label11.Location = New System.Drawing.Point(77, 112)
		Me.label11.Name = "label11"
		Me.label11.Size = New System.Drawing.Size(299, 18)
		Me.label11.TabIndex = 15
		Me.label11.Text = "..."
		'
		'label10
		'
		Me.label10.Location = New System.Drawing.Point(11, 112)
		Me.label10.Name = "label10"
		Me.label10.Size = New System.Drawing.Size(60, 18)
		Me.label10.TabIndex = 14
		Me.label10.Text = "Elipsoide:"
		'
		'comboBox9
		'
		Me.comboBox9.FormattingEnabled = true
		Me.comboBox9.Location = New System.Drawing.Point(77, 133)
		Me.comboBox9.Name = "comboBox9"
		Me.comboBox9.Size = New System.Drawing.Size(299, 21)
		Me.comboBox9.TabIndex = 13
		'
		'label9
		'
		Me.label9.Location = New System.Drawing.Point(11, 136)
		Me.label9.Name = "label9"
		Me.label9.Size = New System.Drawing.Size(60, 18)
		Me.label9.TabIndex = 12
		Me.label9.Text = "Zona:"
		'
		'comboBox4
		'
		Me.comboBox4.FormattingEnabled = true
		Me.comboBox4.Location = New System.Drawing.Point(77, 79)
		Me.comboBox4.Name = "comboBox4"
		Me.comboBox4.Size = New System.Drawing.Size(299, 21)
		Me.comboBox4.TabIndex = 11
		AddHandler Me.comboBox4.SelectedIndexChanged, AddressOf Me.ComboBox4SelectedIndexChanged
		'
		'label4
		'
		Me.label4.Location = New System.Drawing.Point(11, 82)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(74, 18)
		Me.label4.TabIndex = 10
		Me.label4.Text = "Datum:"
		'
		'comboBox3
		'
		Me.comboBox3.FormattingEnabled = true
		Me.comboBox3.Items.AddRange(New Object() {"Proyectado", "Geográfica"})
		Me.comboBox3.Location = New System.Drawing.Point(77, 52)
		Me.comboBox3.Name = "comboBox3"
		Me.comboBox3.Size = New System.Drawing.Size(190, 21)
		Me.comboBox3.TabIndex = 9
		AddHandler Me.comboBox3.SelectedIndexChanged, AddressOf Me.ComboBox3SelectedIndexChanged
		'
		'label3
		'
		Me.label3.Location = New System.Drawing.Point(11, 55)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(74, 18)
		Me.label3.TabIndex = 8
		Me.label3.Text = "Proyección:"
		'
		'comboBox2
		'
		Me.comboBox2.FormattingEnabled = true
		Me.comboBox2.Location = New System.Drawing.Point(269, 25)
		Me.comboBox2.Name = "comboBox2"
		Me.comboBox2.Size = New System.Drawing.Size(107, 21)
		Me.comboBox2.TabIndex = 7
		'
		'label2
		'
		Me.label2.Location = New System.Drawing.Point(203, 28)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(74, 18)
		Me.label2.TabIndex = 6
		Me.label2.Text = "Columna Y:"
		'
		'comboBox1
		'
		Me.comboBox1.FormattingEnabled = true
		Me.comboBox1.Location = New System.Drawing.Point(77, 25)
		Me.comboBox1.Name = "comboBox1"
		Me.comboBox1.Size = New System.Drawing.Size(107, 21)
		Me.comboBox1.TabIndex = 5
		'
		'label1
		'
		Me.label1.Location = New System.Drawing.Point(11, 28)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(74, 18)
		Me.label1.TabIndex = 4
		Me.label1.Text = "Columna X:"
		'
		'groupBox2
		'
		Me.groupBox2.Controls.Add(Me.comboBox5)
		Me.groupBox2.Controls.Add(Me.label5)
		Me.groupBox2.Controls.Add(Me.comboBox6)
		Me.groupBox2.Controls.Add(Me.label6)
		Me.groupBox2.Controls.Add(Me.comboBox7)
		Me.groupBox2.Controls.Add(Me.label7)
		Me.groupBox2.Controls.Add(Me.comboBox8)
		Me.groupBox2.Controls.Add(Me.label8)
		Me.groupBox2.Location = New System.Drawing.Point(12, 189)
		Me.groupBox2.Name = "groupBox2"
		Me.groupBox2.Size = New System.Drawing.Size(382, 159)
		Me.groupBox2.TabIndex = 12
		Me.groupBox2.TabStop = false
		Me.groupBox2.Text = "Columnas Destino:"
		'
		'comboBox5
		'
		Me.comboBox5.FormattingEnabled = true
		Me.comboBox5.Location = New System.Drawing.Point(77, 78)
		Me.comboBox5.Name = "comboBox5"
		Me.comboBox5.Size = New System.Drawing.Size(299, 21)
		Me.comboBox5.TabIndex = 11
		AddHandler Me.comboBox5.SelectedIndexChanged, AddressOf Me.ComboBox5SelectedIndexChanged
		'
		'label5
		'
		Me.label5.Location = New System.Drawing.Point(11, 81)
		Me.label5.Name = "label5"
		Me.label5.Size = New System.Drawing.Size(74, 18)
		Me.label5.TabIndex = 10
		Me.label5.Text = "Datum:"
		'
		'comboBox6
		'
		Me.comboBox6.FormattingEnabled = true
		Me.comboBox6.Items.AddRange(New Object() {"Proyectado", "Geográfica"})
		Me.comboBox6.Location = New System.Drawing.Point(77, 51)
		Me.comboBox6.Name = "comboBox6"
		Me.comboBox6.Size = New System.Drawing.Size(190, 21)
		Me.comboBox6.TabIndex = 9
		AddHandler Me.comboBox6.SelectedIndexChanged, AddressOf Me.ComboBox6SelectedIndexChanged
		'
		'label6
		'
		Me.label6.Location = New System.Drawing.Point(11, 54)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(74, 18)
		Me.label6.TabIndex = 8
		Me.label6.Text = "Proyección:"
		'
		'comboBox7
		'
		Me.comboBox7.FormattingEnabled = true
		Me.comboBox7.Location = New System.Drawing.Point(269, 25)
		Me.comboBox7.Name = "comboBox7"
		Me.comboBox7.Size = New System.Drawing.Size(107, 21)
		Me.comboBox7.TabIndex = 7
		'
		'label7
		'
		Me.label7.Location = New System.Drawing.Point(203, 28)
		Me.label7.Name = "label7"
		Me.label7.Size = New System.Drawing.Size(74, 18)
		Me.label7.TabIndex = 6
		Me.label7.Text = "Columna Y:"
		'
		'comboBox8
		'
		Me.comboBox8.FormattingEnabled = true
		Me.comboBox8.Location = New System.Drawing.Point(77, 25)
		Me.comboBox8.Name = "comboBox8"
		Me.comboBox8.Size = New System.Drawing.Size(106, 21)
		Me.comboBox8.TabIndex = 5
		'
		'label8
		'
		Me.label8.Location = New System.Drawing.Point(11, 28)
		Me.label8.Name = "label8"
		Me.label8.Size = New System.Drawing.Size(74, 18)
		Me.label8.TabIndex = 4
		Me.label8.Text = "Columna X:"
		'
		'button1
		'
		Me.button1.Location = New System.Drawing.Point(89, 354)
		Me.button1.Name = "button1"
		Me.button1.Size = New System.Drawing.Size(75, 23)
		Me.button1.TabIndex = 13
		Me.button1.Text = "Aceptar"
		Me.button1.UseVisualStyleBackColor = true
		AddHandler Me.button1.Click, AddressOf Me.Button1Click
		'
		'label12
		'
		Me.label12.Location = New System.Drawing.Point(89, 296)
		Me.label12.Name = "label12"
		Me.label12.Size = New System.Drawing.Size(299, 18)
		Me.label12.TabIndex = 19
		Me.label12.Text = "..."
		'
		'label13
		'
		Me.label13.Location = New System.Drawing.Point(23, 296)
		Me.label13.Name = "label13"
		Me.label13.Size = New System.Drawing.Size(60, 18)
		Me.label13.TabIndex = 18
		Me.label13.Text = "Elipsoide:"
		'
		'comboBox10
		'
		Me.comboBox10.FormattingEnabled = true
		Me.comboBox10.Location = New System.Drawing.Point(89, 317)
		Me.comboBox10.Name = "comboBox10"
		Me.comboBox10.Size = New System.Drawing.Size(299, 21)
		Me.comboBox10.TabIndex = 17
		'
		'label14
		'
		Me.label14.Location = New System.Drawing.Point(23, 320)
		Me.label14.Name = "label14"
		Me.label14.Size = New System.Drawing.Size(60, 18)
		Me.label14.TabIndex = 16
		Me.label14.Text = "Zona:"
		'
		'button2
		'
		Me.button2.Location = New System.Drawing.Point(229, 354)
		Me.button2.Name = "button2"
		Me.button2.Size = New System.Drawing.Size(75, 23)
		Me.button2.TabIndex = 20
		Me.button2.Text = "Cerrar"
		Me.button2.UseVisualStyleBackColor = true
		AddHandler Me.button2.Click, AddressOf Me.Button2Click
		'
		'Calculos
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(406, 384)
		Me.Controls.Add(Me.button2)
		Me.Controls.Add(Me.label12)
		Me.Controls.Add(Me.button1)
		Me.Controls.Add(Me.label13)
		Me.Controls.Add(Me.comboBox10)
		Me.Controls.Add(Me.label14)
		Me.Controls.Add(Me.groupBox1)
		Me.Controls.Add(Me.groupBox2)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "Calculos"
		Me.Text = "Galranix: Calculos"
		Me.groupBox1.ResumeLayout(false)
		Me.groupBox2.ResumeLayout(false)
		Me.ResumeLayout(false)
	End Sub
	Public label14 As System.Windows.Forms.Label
	Private groupBox1 As System.Windows.Forms.GroupBox
	Private label1 As System.Windows.Forms.Label
	Public comboBox1 As System.Windows.Forms.ComboBox
	Private label2 As System.Windows.Forms.Label
	Public comboBox2 As System.Windows.Forms.ComboBox
	Private label3 As System.Windows.Forms.Label
	Public comboBox3 As System.Windows.Forms.ComboBox
	Private label4 As System.Windows.Forms.Label
	Public comboBox4 As System.Windows.Forms.ComboBox
	Private groupBox2 As System.Windows.Forms.GroupBox
	Private label5 As System.Windows.Forms.Label
	Public comboBox5 As System.Windows.Forms.ComboBox
	Private label6 As System.Windows.Forms.Label
	Public comboBox6 As System.Windows.Forms.ComboBox
	Private label7 As System.Windows.Forms.Label
	Public comboBox7 As System.Windows.Forms.ComboBox
	Private label8 As System.Windows.Forms.Label
	Public comboBox8 As System.Windows.Forms.ComboBox
	Private button1 As System.Windows.Forms.Button
	Public label9 As System.Windows.Forms.Label
	Public comboBox9 As System.Windows.Forms.ComboBox
	Private label10 As System.Windows.Forms.Label
	Public label11 As System.Windows.Forms.Label
	Public label12 As System.Windows.Forms.Label
	Private label13 As System.Windows.Forms.Label
	Public comboBox10 As System.Windows.Forms.ComboBox
	Private button2 As System.Windows.Forms.Button
End Class
