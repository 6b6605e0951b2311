' Starts the application: it sets up WinForms visual styles, registers and enables the DevExpress
' skins, applies "DevExpress Style", and then runs Form1 until it closes.
#Region "Imports"
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.LookAndFeel
#End Region

Friend NotInheritable Class Program
	Private Sub New()
	End Sub
	''' <summary>
	''' The main entry point for the application.
	''' </summary>
	<STAThread> _
	Shared Sub Main()
		Application.EnableVisualStyles()
		Application.SetCompatibleTextRenderingDefault(False)

		BonusSkins.Register()
		SkinManager.EnableFormSkins()
		UserLookAndFeel.Default.SetSkinStyle("DevExpress Style")

		Application.Run(New Form1())
	End Sub
End Class
