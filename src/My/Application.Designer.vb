Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' Opens the database beside the program and makes the employees screen the main form. The
        ''' language is the first command-line argument, "ES" when there is none.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Dim idioma As String = "ES"
            If Me.CommandLineArgs.Count > 0 Then idioma = Me.CommandLineArgs(0)
            Dim conexion As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.Windows.Forms.Application.StartupPath & "\bases\Datos.mdb")
            conexion.Open()
            Dim principal As Empleados.frmPrincipal = Empleados.frmPrincipal.Instance(conexion, "", "", idioma)
            principal.lanzarPrincipal()
            Me.MainForm = principal
        End Sub
    End Class

End Namespace
