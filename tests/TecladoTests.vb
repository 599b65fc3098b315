Imports System.Reflection

Public Class TecladoTests
    Private Shared Function Tecla(p As Pantalla, tag As String) As Button
        ' Finds a keyboard key by its Tag; First throws if no key has that tag.
        Return p.Form.PanelTeclado.Controls.OfType(Of Button).First(Function(b) CStr(b.Tag) = tag)
    End Function

    Private Shared Function Teclear(caja As TextBox, caracter As Char) As Boolean
        Dim e As New KeyPressEventArgs(caracter)
        ' OnKeyPress is protected, so it is invoked by reflection to raise the box's KeyPress
        ' handlers as a real keystroke would. A Handled value of True means a handler rejected the
        ' character.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(caja, {e})
        Return e.Handled
    End Function

    <Fact>
    Public Sub LasTeclasEscribenEnLaCajaConFoco()
        Using p As New Pantalla()
            p.Form.limpiarcajas()
            p.Form.habilitardatos()
            p.Form.txt_nombre.Focus()
            Dim escrito As New List(Of String)
            ' Letters and digits append their tag, br_esp adds a space, bck removes the last
            ' character and CE clears the box, which gives the expected sequence "R", "Ri", "Ri7",
            ' "Ri7 ", "Ri7", "".
            For Each tag As String In {"R", "i", "7", "br_esp", "bck", "CE"}
                p.Pulsar(Tecla(p, tag))
                escrito.Add(p.Form.txt_nombre.Text)
            Next
            Assert.Equal({"R", "Ri", "Ri7", "Ri7 ", "Ri7", ""}, escrito)

            ' Every key whose tag is a single character writes exactly that character into an
            ' empty box.
            For Each boton As Button In p.Form.PanelTeclado.Controls
                If CStr(boton.Tag).Length = 1 Then
                    p.Form.txt_nombre.Text = ""
                    p.Pulsar(boton)
                    Assert.Equal(CStr(boton.Tag), p.Form.txt_nombre.Text)
                End If
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LasTeclasNoLleganAUnaCajaBloqueada()
        Using p As New Pantalla()
            ' txt_apellido is read-only at startup and shows "Tienda", so none of the keys may
            ' change it.
            p.Form.txt_apellido.Focus()
            For Each tag As String In {"R", "7", "br_esp", "bck", "CE"}
                p.Pulsar(Tecla(p, tag))
            Next
            Assert.Equal("Tienda", p.Form.txt_apellido.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnterPasaDeCajaEnCajaHastaAceptar()
        Using p As New Pantalla()
            ' Modificar unlocks the boxes; orden lists the order in which Enter moves through
            ' them.
            p.Pulsar(p.Form.cmdmodificar)
            Dim orden As Control() = {p.Form.txt_nombre, p.Form.txt_apellido, p.Form.txt_nif, p.Form.txt_direccion, p.Form.txt_poblacion,
                                      p.Form.txt_provincia, p.Form.txt_cp, p.Form.txt_telefono, p.Form.txt_movil, p.Form.txt_ss,
                                      p.Form.txt_mail, p.Form.txt_banco, p.Form.txt_cuenta, p.Form.txt_observaciones, p.Form.bt_aceptar}
            p.Form.txt_nombre.Focus()
            ' The loop stops one short of the end because the Enter from txt_observaciones moves
            ' focus to bt_aceptar, which is never typed into. Each box that gets focus takes
            ' color_foco, and Aceptar takes color_resalto.
            For i As Integer = 0 To orden.Length - 2
                Assert.True(orden(i).Focused, orden(i).Name)
                Teclear(orden(i), ChrW(13))
                If i < orden.Length - 2 Then Assert.Equal(p.Form.color_foco, orden(i + 1).BackColor)
            Next
            Assert.True(p.Form.bt_aceptar.Focused)
            Assert.Equal(p.Form.color_resalto, p.Form.bt_aceptar.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub AlModificarTelefonoMovilYSSSoloAdmitenCifras()
        Using p As New Pantalla()
            For Each caja As TextBox In {p.Form.txt_telefono, p.Form.txt_movil, p.Form.txt_ss}
                ' While the form is locked, letters are not rejected in these boxes.
                Assert.False(Teclear(caja, "a"c))
            Next
            p.Pulsar(p.Form.cmdmodificar)
            For Each caja As TextBox In {p.Form.txt_telefono, p.Form.txt_movil, p.Form.txt_ss}
                ' After Modificar, letters are rejected and digits are let through, while
                ' txt_nombre still accepts letters.
                Assert.True(Teclear(caja, "a"c))
                Assert.False(Teclear(caja, "5"c))
            Next
            Assert.False(Teclear(p.Form.txt_nombre, "a"c))
        End Using
    End Sub
End Class
