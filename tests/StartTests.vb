Imports Empleados

Public Class StartTests
    <Fact>
    Public Sub LaLicenciaRechazadaAvisaYCierraLaPantalla()
        ' The form is not shown at construction, so that Show can be driven here; the rejected
        ' licence raises a notice, answered with "Aceptar", and the form is then disposed.
        Using p As New Pantalla(mostrar:=False)
            p.Responder(AddressOf p.Form.Show, "Aceptar")
            Assert.Equal({"La licencia ha caducado. Aceptar"}, p.Avisos)
            Assert.True(p.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub LaPantallaSeConstruyeConLosDatosBloqueados()
        ' At startup the Encargado record is shown with the data locked; the on-screen keyboard
        ' holds 44 keys, among them the ten digits and CE.
        Using p As New Pantalla()
            Assert.Equal("Encargado", p.Form.txt_nombre.Text)
            Assert.True(p.Form.txt_nombre.ReadOnly)
            Assert.False(p.Form.chek_repartidor.Enabled)
            Assert.False(p.Form.bt_color_empleado.Enabled)
            Assert.True(p.Form.cmdnuevo.Visible)
            Assert.False(p.Form.bt_aceptar.Visible)
            For Each tecla As String In {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "CE"}
                Assert.Contains(p.Form.PanelTeclado.Controls.Cast(Of Control), Function(c) CStr(c.Tag) = tecla)
            Next
            Assert.Equal(44, p.Form.PanelTeclado.Controls.Count)
        End Using
    End Sub
End Class
