' Starts the Windows Forms program through the Visual Basic application framework, which shows a
' splash form, then the main form, and exits when that main form closes.
Imports 振剑发货单打印软件
Namespace Global.Startup
Partial Friend Class FormsApplication
    Inherits Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

    <DebuggerStepThrough()> _
    Sub New()
        MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
        ' Lets several copies of the program run at once.
        Me.IsSingleInstance = False
        Me.EnableVisualStyles = True
        Me.SaveMySettingsOnExit = True
        Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
    End Sub

    <DebuggerStepThrough()> _
    Protected Overrides Sub OnCreateMainForm()
        Me.MainForm = My.Forms.Form1
    End Sub

    Protected Overrides Sub OnCreateSplashScreen()
        Me.SplashScreen = My.Forms.程序启动
    End Sub

    <STAThread()> _
    Shared Sub Main(ByVal args As String())
        ' Run calls the splash and main-form overrides, then starts the message loop.
        Call New FormsApplication().Run(args)
    End Sub

End Class
End Namespace
