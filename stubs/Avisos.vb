' Stand-ins for the Avisos library's notices: modal forms with a message and an Aceptar button.
Namespace Avisos

    Public Class frmAviso
        Inherits Form

        Public Sub New(mensaje As String)
            Dim texto As New Label With {.Text = mensaje, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
            Dim aceptar As New Button With {.Text = "Aceptar", .Dock = DockStyle.Bottom, .Height = 40, .DialogResult = DialogResult.OK}
            Controls.Add(texto)
            Controls.Add(aceptar)
            AcceptButton = aceptar
            Text = "Aviso"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(420, 160)
        End Sub
    End Class

    ''' <summary>The item limit of a module has been reached.</summary>
    Public Class frmAvisoLimite
        Inherits frmAviso

        Public Sub New(conexion As OleDb.OleDbConnection, clave As String, texto As String, redimensionador As UtilidadesNet.RedimensionarNet, origen As String, modulo As String)
            MyBase.New("Se ha alcanzado el límite de registros del módulo " & modulo & ".")
        End Sub
    End Class

    ''' <summary>The licence has expired.</summary>
    Public Class frmModCaducado
        Inherits frmAviso

        Public Sub New(conexion As OleDb.OleDbConnection, clave As String, texto As String, redimensionador As UtilidadesNet.RedimensionarNet, origen As String)
            MyBase.New("La licencia ha caducado.")
        End Sub
    End Class
End Namespace
