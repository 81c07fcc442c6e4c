Public Partial Class AcercaDe
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
		
		label2.Text = "Versión " & GetType(AcercaDe).Assembly.GetName().Version.ToString()
	End Sub
End Class
