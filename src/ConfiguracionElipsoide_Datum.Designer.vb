Partial Class ConfiguracionElipsoide_Datum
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
	
	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfiguracionElipsoide_Datum))
		Me.tabControl1 = New System.Windows.Forms.TabControl()
		Me.tabPage1 = New System.Windows.Forms.TabPage()
		Me.toolStrip1 = New System.Windows.Forms.ToolStrip()
		Me.toolStripButton1 = New System.Windows.Forms.ToolStripButton()
		Me.toolStripButton2 = New System.Windows.Forms.ToolStripButton()
		Me.statusStrip1 = New System.Windows.Forms.StatusStrip()
		Me.toolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.DGVELIPSOIDE = New System.Windows.Forms.DataGridView()
		Me.tabPage2 = New System.Windows.Forms.TabPage()
		Me.DGVDATUM = New System.Windows.Forms.DataGridView()
		Me.toolStrip2 = New System.Windows.Forms.ToolStrip()
		Me.toolStripButton3 = New System.Windows.Forms.ToolStripButton()
		Me.toolStripButton4 = New System.Windows.Forms.ToolStripButton()
		Me.statusStrip2 = New System.Windows.Forms.StatusStrip()
		Me.toolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.tabPage4 = New System.Windows.Forms.TabPage()
		Me.statusStrip3 = New System.Windows.Forms.StatusStrip()
		Me.toolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.toolStrip3 = New System.Windows.Forms.ToolStrip()
		Me.toolStripButton5 = New System.Windows.Forms.ToolStripButton()
		Me.BORRAR = New System.Windows.Forms.ToolStripButton()
		Me.DGVZONAS = New System.Windows.Forms.DataGridView()
		Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.tabControl1.SuspendLayout
		Me.tabPage1.SuspendLayout
		Me.toolStrip1.SuspendLayout
		Me.statusStrip1.SuspendLayout
		CType(Me.DGVELIPSOIDE,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tabPage2.SuspendLayout
		CType(Me.DGVDATUM,System.ComponentModel.ISupportInitialize).BeginInit
		Me.toolStrip2.SuspendLayout
		Me.statusStrip2.SuspendLayout
		Me.tabPage4.SuspendLayout
		Me.statusStrip3.SuspendLayout
		Me.toolStrip3.SuspendLayout
		CType(Me.DGVZONAS,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'tabControl1
		'
		Me.tabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
					Or System.Windows.Forms.AnchorStyles.Bottom)  _
					Or System.Windows.Forms.AnchorStyles.Left)  _
					Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.tabControl1.Controls.Add(Me.tabPage1)
		Me.tabControl1.Controls.Add(Me.tabPage2)
		Me.tabControl1.Controls.Add(Me.tabPage4)
		Me.tabControl1.Location = New System.Drawing.Point(12, 12)
		Me.tabControl1.Name = "tabControl1"
		Me.tabControl1.SelectedIndex = 0
		Me.tabControl1.Size = New System.Drawing.Size(471, 342)
		Me.tabControl1.TabIndex = 0
		'
		'tabPage1
		'
		Me.tabPage1.Controls.Add(Me.toolStrip1)
		Me.tabPage1.Controls.Add(Me.statusStrip1)
		Me.tabPage1.Controls.Add(Me.DGVELIPSOIDE)
		Me.tabPage1.Location = New System.Drawing.Point(4, 22)
		Me.tabPage1.Name = "tabPage1"
		Me.tabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.tabPage1.Size = New System.Drawing.Size(463, 316)
		Me.tabPage1.TabIndex = 0
		Me.tabPage1.Text = "Elipsoides"
		Me.tabPage1.UseVisualStyleBackColor = true
		'
		'toolStrip1
		'
		Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripButton1, Me.toolStripButton2})
		Me.toolStrip1.Location = New System.Drawing.Point(3, 3)
		Me.toolStrip1.Name = "toolStrip1"
		Me.toolStrip1.Size = New System.Drawing.Size(457, 25)
		Me.toolStrip1.TabIndex = 2
		Me.toolStrip1.Text = "toolStrip1"
		'
		'toolStripButton1
		'
		Me.toolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.toolStripButton1.Image = CType(resources.GetObject("toolStripButton1.Image"),System.Drawing.Image)
		Me.toolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.toolStripButton1.Name = "toolStripButton1"
		Me.toolStripButton1.Size = New System.Drawing.Size(23, 22)
		Me.toolStripButton1.Tag = "Guardar Cambios"
		Me.toolStripButton1.Text = "toolStripButton1"
		Me.toolStripButton1.ToolTipText = "Guardar Cambios"
		AddHandler Me.toolStripButton1.Click, AddressOf Me.ToolStripButton1Click
		'
		'toolStripButton2
		'
		Me.toolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.toolStripButton2.Image = CType(resources.GetObject("toolStripButton2.Image"),System.Drawing.Image)
		Me.toolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.toolStripButton2.Name = "toolStripButton2"
		Me.toolStripButton2.Size = New System.Drawing.Size(23, 22)
		Me.toolStripButton2.Tag = "Borrar Seleccionado"
		Me.toolStripButton2.Text = "toolStripButton2"
		Me.toolStripButton2.ToolTipText = "BORRAR"
		AddHandler Me.toolStripButton2.Click, AddressOf Me.ToolStripButton2Click
		'
		'statusStrip1
		'
		Me.statusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripStatusLabel1})
		Me.statusStrip1.Location = New System.Drawing.Point(3, 291)
		Me.statusStrip1.Name = "statusStrip1"
		Me.statusStrip1.Size = New System.Drawing.Size(457, 22)
		Me.statusStrip1.TabIndex = 1
		Me.statusStrip1.Text = "statusStrip1"
		'
		'toolStripStatusLabel1
		'
		Me.toolStripStatusLabel1.Name = "toolStripStatusLabel1"
		Me.toolStripStatusLabel1.Size = New System.Drawing.Size(118, 17)
		Me.toolStripStatusLabel1.Text = "toolStripStatusLabel1"
		'
		'DGVELIPSOIDE
		'
		Me.DGVELIPSOIDE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
					Or System.Windows.Forms.AnchorStyles.Bottom)  _
					Or System.Windows.Forms.AnchorStyles.Left)  _
					Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.DGVELIPSOIDE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DGVELIPSOIDE.Location = New System.Drawing.Point(3, 31)
		Me.DGVELIPSOIDE.MultiSelect = false
		Me.DGVELIPSOIDE.Name = "DGVELIPSOIDE"
		Me.DGVELIPSOIDE.Size = New System.Drawing.Size(454, 257)
		Me.DGVELIPSOIDE.TabIndex = 0
		'
		'tabPage2
		'
		Me.tabPage2.Controls.Add(Me.DGVDATUM)
		Me.tabPage2.Controls.Add(Me.toolStrip2)
		Me.tabPage2.Controls.Add(Me.statusStrip2)
		Me.tabPage2.Location = New System.Drawing.Point(4, 22)
		Me.tabPage2.Name = "tabPage2"
		Me.tabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.tabPage2.Size = New System.Drawing.Size(463, 316)
		Me.tabPage2.TabIndex = 1
		Me.tabPage2.Text = "Datums"
		Me.tabPage2.UseVisualStyleBackColor = true
		'
		'DGVDATUM
		'
		Me.DGVDATUM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
					Or System.Windows.Forms.AnchorStyles.Bottom)  _
					Or System.Windows.Forms.AnchorStyles.Left)  _
					Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.DGVDATUM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DGVDATUM.Location = New System.Drawing.Point(3, 31)
		Me.DGVDATUM.MultiSelect = false
		Me.DGVDATUM.Name = "DGVDATUM"
		Me.DGVDATUM.Size = New System.Drawing.Size(454, 257)
		Me.DGVDATUM.TabIndex = 3
		'
		'toolStrip2
		'
		Me.toolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripButton3, Me.toolStripButton4})
		Me.toolStrip2.Location = New System.Drawing.Point(3, 3)
		Me.toolStrip2.Name = "toolStrip2"
		Me.toolStrip2.Size = New System.Drawing.Size(457, 25)
		Me.toolStrip2.TabIndex = 2
		Me.toolStrip2.Text = "toolStrip2"
		'
		'toolStripButton3
		'
		Me.toolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.toolStripButton3.Image = CType(resources.GetObject("toolStripButton3.Image"),System.Drawing.Image)
		Me.toolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.toolStripButton3.Name = "toolStripButton3"
		Me.toolStripButton3.Size = New System.Drawing.Size(23, 22)
		Me.toolStripButton3.Tag = "Guardar Cambios"
		Me.toolStripButton3.Text = "Guardar Cambios"
		AddHandler Me.toolStripButton3.Click, AddressOf Me.ToolStripButton3Click
		'
		'toolStripButton4
		'
		Me.toolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.toolStripButton4.Image = CType(resources.GetObject("toolStripButton4.Image"),System.Drawing.Image)
		Me.toolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.toolStripButton4.Name = "toolStripButton4"
		Me.toolStripButton4.Size = New System.Drawing.Size(23, 22)
		Me.toolStripButton4.Tag = "Borrar Selecionado"
		Me.toolStripButton4.Text = "BORRAR"
		AddHandler Me.toolStripButton4.Click, AddressOf Me.ToolStripButton4Click
		'
		'statusStrip2
		'
		Me.statusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripStatusLabel2})
		Me.statusStrip2.Location = New System.Drawing.Point(3, 291)
		Me.statusStrip2.Name = "statusStrip2"
		Me.statusStrip2.Size = New System.Drawing.Size(457, 22)
		Me.statusStrip2.TabIndex = 0
		Me.statusStrip2.Text = "statusStrip2"
		'
		'toolStripStatusLabel2
		'
		Me.toolStripStatusLabel2.Name = "toolStripStatusLabel2"
		Me.toolStripStatusLabel2.Size = New System.Drawing.Size(118, 17)
		Me.toolStripStatusLabel2.Text = "toolStripStatusLabel2"
		'
		'tabPage4
		'
		Me.tabPage4.Controls.Add(Me.statusStrip3)
		Me.tabPage4.Controls.Add(Me.toolStrip3)
		Me.tabPage4.Controls.Add(Me.DGVZONAS)
		Me.tabPage4.Location = New System.Drawing.Point(4, 22)
		Me.tabPage4.Name = "tabPage4"
		Me.tabPage4.Padding = New System.Windows.Forms.Padding(3)
		Me.tabPage4.Size = New System.Drawing.Size(463, 316)
		Me.tabPage4.TabIndex = 3
		Me.tabPage4.Text = "Zonas"
		Me.tabPage4.UseVisualStyleBackColor = true
		'
		'statusStrip3
		'
		Me.statusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripStatusLabel3})
		Me.statusStrip3.Location = New System.Drawing.Point(3, 291)
		Me.statusStrip3.Name = "statusStrip3"
		Me.statusStrip3.Size = New System.Drawing.Size(457, 22)
		Me.statusStrip3.TabIndex = 2
		Me.statusStrip3.Text = "statusStrip3"
		'
		'toolStripStatusLabel3
		'
		Me.toolStripStatusLabel3.Name = "toolStripStatusLabel3"
		Me.toolStripStatusLabel3.Size = New System.Drawing.Size(118, 17)
		Me.toolStripStatusLabel3.Text = "toolStripStatusLabel3"
		'
		'toolStrip3
		'
		Me.toolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripButton5, Me.BORRAR})
		Me.toolStrip3.Location = New System.Drawing.Point(3, 3)
		Me.toolStrip3.Name = "toolStrip3"
		Me.toolStrip3.Size = New System.Drawing.Size(457, 25)
		Me.toolStrip3.TabIndex = 1
		Me.toolStrip3.Text = "toolStrip3"
		'
		'toolStripButton5
		'
		Me.toolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.toolStripButton5.Image = CType(resources.GetObject("toolStripButton5.Image"),System.Drawing.Image)
		Me.toolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.toolStripButton5.Name = "toolStripButton5"
		Me.toolStripButton5.Size = New System.Drawing.Size(23, 22)
		Me.toolStripButton5.Tag = "Guardar Cambios"
		Me.toolStripButton5.Text = "toolStripButton5"
		AddHandler Me.toolStripButton5.Click, AddressOf Me.ToolStripButton5Click
		'
		'BORRAR
		'
		Me.BORRAR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BORRAR.Image = CType(resources.GetObject("BORRAR.Image"),System.Drawing.Image)
		Me.BORRAR.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.BORRAR.Name = "BORRAR"
		Me.BORRAR.Size = New System.Drawing.Size(23, 22)
		Me.BORRAR.Tag = "Borrar Seleccionado"
		Me.BORRAR.Text = "toolStripButton6"
		AddHandler Me.BORRAR.Click, AddressOf Me.BORRARClick
		'
		'DGVZONAS
		'
		Me.DGVZONAS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
					Or System.Windows.Forms.AnchorStyles.Bottom)  _
					Or System.Windows.Forms.AnchorStyles.Left)  _
					Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.DGVZONAS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DGVZONAS.Location = New System.Drawing.Point(3, 31)
		Me.DGVZONAS.MultiSelect = false
		Me.DGVZONAS.Name = "DGVZONAS"
		Me.DGVZONAS.Size = New System.Drawing.Size(457, 257)
		Me.DGVZONAS.TabIndex = 0
		'
		'openFileDialog1
		'
		Me.openFileDialog1.FileName = "openFileDialog1"
		'
		'ConfiguracionElipsoide_Datum
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(495, 366)
		Me.Controls.Add(Me.tabControl1)
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.Name = "ConfiguracionElipsoide_Datum"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Galranix: Configuración Elipsoide y Datum"
		Me.tabControl1.ResumeLayout(false)
		Me.tabPage1.ResumeLayout(false)
		Me.tabPage1.PerformLayout
		Me.toolStrip1.ResumeLayout(false)
		Me.toolStrip1.PerformLayout
		Me.statusStrip1.ResumeLayout(false)
		Me.statusStrip1.PerformLayout
		CType(Me.DGVELIPSOIDE,System.ComponentModel.ISupportInitialize).EndInit
		Me.tabPage2.ResumeLayout(false)
		Me.tabPage2.PerformLayout
		CType(Me.DGVDATUM,System.ComponentModel.ISupportInitialize).EndInit
		Me.toolStrip2.ResumeLayout(false)
		Me.toolStrip2.PerformLayout
		Me.statusStrip2.ResumeLayout(false)
		Me.statusStrip2.PerformLayout
		Me.tabPage4.ResumeLayout(false)
		Me.tabPage4.PerformLayout
		Me.statusStrip3.ResumeLayout(false)
		Me.statusStrip3.PerformLayout
		Me.toolStrip3.ResumeLayout(false)
		Me.toolStrip3.PerformLayout
		CType(Me.DGVZONAS,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
		
	End Sub
	Private toolStripButton3 As System.Windows.Forms.ToolStripButton
	Private BORRAR As System.Windows.Forms.ToolStripButton
	Private toolStripButton4 As System.Windows.Forms.ToolStripButton
	Private toolStripButton2 As System.Windows.Forms.ToolStripButton
	Private toolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
	Private toolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
	Private toolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
	Public DGVZONAS As System.Windows.Forms.DataGridView
	Private toolStripButton5 As System.Windows.Forms.ToolStripButton
	Private toolStrip3 As System.Windows.Forms.ToolStrip
	Private statusStrip3 As System.Windows.Forms.StatusStrip
	Public tabPage4 As System.Windows.Forms.TabPage
	Private openFileDialog1 As System.Windows.Forms.OpenFileDialog
	Private statusStrip2 As System.Windows.Forms.StatusStrip
	Private toolStripButton1 As System.Windows.Forms.ToolStripButton
	Private toolStrip2 As System.Windows.Forms.ToolStrip
	Public DGVDATUM As System.Windows.Forms.DataGridView
	Private toolStrip1 As System.Windows.Forms.ToolStrip
	Public DGVELIPSOIDE As System.Windows.Forms.DataGridView
	Private statusStrip1 As System.Windows.Forms.StatusStrip
	Public tabPage2 As System.Windows.Forms.TabPage
	Public tabPage1 As System.Windows.Forms.TabPage
	Public tabControl1 As System.Windows.Forms.TabControl
End Class
