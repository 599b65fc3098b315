Imports Empleados

Public Class EmpleadosTests
    Const DOS_EMPLEADOS As String = "INSERT INTO Empleados (IDEmpleado, Nombre, Apellido, ColorEmpleado) VALUES (2, 'Luis', 'Gil', '-65536');" &
                                    "INSERT INTO Empleados (IDEmpleado, Nombre, Apellido, Telefono) VALUES (3, 'Marta', 'Sanz', '600111222');"

    <Fact>
    Public Sub ElPanelListaLosEmpleadosYElegirUnoLoMuestra()
        Using p As New Pantalla(sql:=DOS_EMPLEADOS)
            ' The touch panel shows one button per active employee, with the button text set to
            ' the name, in the order Encargado, Luis, Marta; the Encargado record is already in
            ' the base before the seed runs.
            Assert.Equal({"Encargado", "Luis", "Marta"}, p.Form.PanelTactil_empleados.Controls.Cast(Of Control).Select(Function(c) c.Text))
            Assert.Equal(Color.Red.ToArgb, p.BotonEmpleado(2).BackColor.ToArgb)
            ' Pressing Marta's button and then Luis's one checks that each selection refills the
            ' fields from that employee's own row rather than keeping values from the previous
            ' one.
            p.Pulsar(p.BotonEmpleado(3))
            Assert.Equal("Marta", p.Form.txt_nombre.Text)
            Assert.Equal("600111222", p.Form.txt_telefono.Text)
            p.Pulsar(p.BotonEmpleado(2))
            Assert.Equal("Gil", p.Form.txt_apellido.Text)
            ' The colour button takes its BackColor from the ColorEmpleado text of the selected
            ' row.
            Assert.Equal(Color.Red.ToArgb, p.Form.bt_color_empleado.BackColor.ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub NuevoMuestraElAvisoDeLimiteYNoDesbloquea()
        ' With no seed rows, pressing Nuevo raises the record-limit notice, answered with
        ' "Aceptar", and the form stays locked: txt_nombre remains read-only and bt_aceptar stays
        ' hidden.
        Using p As New Pantalla()
            p.Pulsar(p.Form.cmdnuevo, "Aceptar")
            Assert.Equal({"Se ha alcanzado el límite de registros del módulo Empleados. Aceptar"}, p.Avisos)
            Assert.True(p.Form.txt_nombre.ReadOnly)
            Assert.False(p.Form.bt_aceptar.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AceptarGuardaElNuevoEmpleadoConElCodigoSiguiente()
        Using p As New Pantalla()
            p.EmpezarNuevo()
            ' A press at bt_aceptar's position must reach bt_aceptar itself, so no other control
            ' covers it once a new record is started.
            Assert.Same(p.Form.bt_aceptar, p.AlPulsarEn(p.Form.bt_aceptar))
            p.Form.txt_nombre.Text = "Ana"
            p.Form.txt_mail.Text = "ana@tienda.es"
            p.Pulsar(p.Form.bt_aceptar)
            Assert.True(p.Form.bt_salir.Visible)
            ' The new employee takes code 2, the next one after Encargado's 1, and the Apellido
            ' left empty is stored as "Es un dato necesario".
            Assert.Equal("Ana", p.Valor("select Nombre from Empleados where IDEmpleado = 2"))
            Assert.Equal("Es un dato necesario", p.Valor("select Apellido from Empleados where IDEmpleado = 2"))
            Assert.Equal("ana@tienda.es", p.Valor("select Email from Empleados where IDEmpleado = 2"))
            ' After saving, the panel gets a button for the new code, and the form shows the saved
            ' record locked again.
            Assert.Equal("Ana", p.BotonEmpleado(2).Text)
            Assert.Equal("Ana", p.Form.txt_nombre.Text)
            Assert.True(p.Form.txt_nombre.ReadOnly)

            ' A second new record saved with every field empty takes code 3, and its empty Nombre
            ' is also filled with the same text.
            p.EmpezarNuevo()
            p.Pulsar(p.Form.bt_aceptar)
            Assert.Equal("Es un dato necesario", p.Valor("select Nombre from Empleados where IDEmpleado = 3"))
        End Using
    End Sub

    <Fact>
    Public Sub ElCodigoSiguienteNoReutilizaElDeUnBorrado()
        ' Seeds a row with code 7 that is marked Borrado, so it does not appear as an employee.
        Using p As New Pantalla(sql:="INSERT INTO Empleados (IDEmpleado, Nombre, Borrado) VALUES (7, 'Borrado', 1);")
            ' ObtenerCodigoEmpleados counts deleted rows too: the highest code is 7, so the next
            ' one is 8.
            Assert.Equal(8L, p.Form.ObtenerCodigoEmpleados())
            p.Valor("delete from Empleados")
            ' With the table emptied, including Encargado, numbering restarts at 1.
            Assert.Equal(1L, p.Form.ObtenerCodigoEmpleados())
        End Using
    End Sub

    <Fact>
    Public Sub ModificarActualizaLaFilaDelEmpleadoMostrado()
        ' Marta's row also gets columns the text boxes do not show, and the photo path holds an
        ' apostrophe written as '' in the SQL. Saving a change must leave all of these values as
        ' they were.
        Using p As New Pantalla(sql:=DOS_EMPLEADOS & "UPDATE Empleados SET ImagenPeq = 'marta.png', ColorEmpleado = '-16711936', Activo = 'S', FOTO = 'C:\Fotos\O''Neil.jpg', IDEmpleadoOficial = 'E-03' WHERE IDEmpleado = 3;")
            p.Pulsar(p.BotonEmpleado(3))
            p.Pulsar(p.Form.cmdmodificar)
            Assert.False(p.Form.txt_nombre.ReadOnly)
            Assert.Same(p.Form.bt_aceptar, p.AlPulsarEn(p.Form.bt_aceptar))
            p.Form.txt_telefono.Text = "699000111"
            p.Form.chek_repartidor.Checked = True
            p.Pulsar(p.Form.bt_aceptar)
            Assert.Equal("699000111", p.Valor("select Telefono from Empleados where IDEmpleado = 3"))
            Assert.Equal("marta.png", p.Valor("select ImagenPeq from Empleados where IDEmpleado = 3"))
            Assert.Equal("-16711936", p.Valor("select ColorEmpleado from Empleados where IDEmpleado = 3"))
            Assert.Equal({"S", "C:\Fotos\O'Neil.jpg", "E-03"}, {p.Valor("select Activo from Empleados where IDEmpleado = 3"),
                          p.Valor("select FOTO from Empleados where IDEmpleado = 3"), p.Valor("select IDEmpleadoOficial from Empleados where IDEmpleado = 3")})
            Assert.Equal("Luis", p.Valor("select Nombre from Empleados where IDEmpleado = 2"))
            ' After Aceptar, the form shows the saved values with the boxes locked again.
            Assert.Equal("699000111", p.Form.txt_telefono.Text)
            Assert.True(p.Form.chek_repartidor.Checked)
            Assert.True(p.Form.txt_telefono.ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub CancelarVuelveAlInicioSinGuardar()
        ' Cancel writes nothing to the base, returns the form to the Encargado record in locked
        ' mode, and swaps the buttons back so that Modificar is visible and Aceptar is hidden.
        Using p As New Pantalla(sql:=DOS_EMPLEADOS)
            p.Pulsar(p.BotonEmpleado(2))
            p.Pulsar(p.Form.cmdmodificar)
            p.Form.txt_nombre.Text = "Otro"
            p.Pulsar(p.Form.bt_cancelar)
            Assert.Equal("Luis", p.Valor("select Nombre from Empleados where IDEmpleado = 2"))
            Assert.Equal("Encargado", p.Form.txt_nombre.Text)
            Assert.True(p.Form.txt_nombre.ReadOnly)
            Assert.True(p.Form.cmdmodificar.Visible)
            Assert.False(p.Form.bt_aceptar.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EliminarConfirmadoBorraAlEmpleadoDelPanel()
        Using p As New Pantalla(sql:=DOS_EMPLEADOS)
            p.Pulsar(p.BotonEmpleado(2))
            ' The confirmation prompt shows the name padded with spaces, followed by
            ' frases.ELIMINAR_REGISTRO; answering "OK" marks the row with Borrado = 1 rather than
            ' removing it, and drops only that employee's button from the panel.
            p.Pulsar(p.Form.cmdeliminar, "OK")
            Assert.Equal({" Luis   " & frases.ELIMINAR_REGISTRO}, p.Avisos)
            Assert.Equal(1L, p.Valor("select Borrado from Empleados where IDEmpleado = 2"))
            Assert.Null(p.BotonEmpleado(2))
            Assert.NotNull(p.BotonEmpleado(3))
        End Using
    End Sub

    <Fact>
    Public Sub EliminarCanceladoConservaAlEmpleado()
        Using p As New Pantalla(sql:=DOS_EMPLEADOS)
            p.Pulsar(p.BotonEmpleado(2))
            ' Answering "Cancel" still shows exactly one prompt, but Borrado stays 0 and the
            ' button stays.
            p.Pulsar(p.Form.cmdeliminar, "Cancel")
            Assert.Single(p.Avisos)
            Assert.Equal(0L, p.Valor("select Borrado from Empleados where IDEmpleado = 2"))
            Assert.NotNull(p.BotonEmpleado(2))
        End Using
    End Sub

    <Fact>
    Public Sub ElEmpleadoUnoNoSeElimina()
        ' The form starts on employee 1; Eliminar on it shows only frases.NO_REGISTRO_ELIMINAR,
        ' and Borrado stays 0 even though "OK" is offered as the answer.
        Using p As New Pantalla()
            p.Pulsar(p.Form.cmdeliminar, "OK")
            Assert.Equal({frases.NO_REGISTRO_ELIMINAR}, p.Avisos)
            Assert.Equal(0L, p.Valor("select Borrado from Empleados where IDEmpleado = 1"))
        End Using
    End Sub
End Class
