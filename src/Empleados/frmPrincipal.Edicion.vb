' Holds the employee form's editing behaviour: choosing the next employee code, soft-deleting an
' employee, switching into edit mode, moving between fields and picking a colour and photo. Edit
' mode sets _estadoOperacion to COMANDO_UPDATE, and the phone, mobile and SS handlers read that
' value to decide whether to accept only digits. Field colours follow one pattern:
' colorcajatexto() runs first, then the field that now has focus gets color_foco. Deleting changes
' the record through _conexion and then returns the form to its start screen with
' PantallaInicial().
Imports System.Data.OleDb

Namespace Empleados
Partial Public Class frmPrincipal
    Inherits Form


    ''' <summary>
    ''' Reads the one counter row returned by frases.SELECT_CONTADOR and returns the code to give a
    ''' new employee. The code is never lower than 1.
    ''' </summary>
    Public Function ObtenerCodigoEmpleados() As Long
        Dim codigoempleados As Long = 1
        Dim dtr As DataTableReader = _conexion.ConsultaBD_DataTableReader(frases.SELECT_CONTADOR)
        If dtr.Read Then
            ' IIf evaluates both branches, so the column is read even when it is DBNull. DBNull
            ' becomes 0, which sends the method to the default of 1.
            Dim codigo As Long = IIf(IsDBNull(dtr.Item(frases.ULTIMO_CODIGO)), 0, dtr.Item(frases.ULTIMO_CODIGO))
            If codigo > 0 Then
                ' Both counters must be present for the next code to be counter + 1 (counter 41
                ' gives 42). No row, a null counter, or a null, zero or negative last code, gives 1.
                codigoempleados = If(IsDBNull(dtr.Item(frases.CONTADOR_EMPLEADOS)), 1, dtr.Item(frases.CONTADOR_EMPLEADOS) + 1)
            End If
        End If
        ' The reader is closed only after both columns have been read, because the two reads share
        ' the same row.
        dtr.Close()

        Return codigoempleados
    End Function


    Private Function HasNombre() As Boolean
        Dim datosCorrecto As Boolean = False
        If txt_nombre.Text.Length > 0 Then
        End If

        Return datosCorrecto
    End Function

    ''' <summary>
    ''' Deletes the current employee after confirmation. The deletion only flags the row; the row is
    ''' not removed.
    ''' </summary>
    Private Sub CmdEliminarClick(sender As Object, e As EventArgs) Handles cmdeliminar.Click

        Dim tLic As String = _licenseChecker.ObtenerTipoLic()
        ' The licence type "MESPERIODO" blocks deletion. The expiry notice is shown as a modal
        ' dialog, and the method then returns without touching the record.
        If tLic = "MESPERIODO" Then

            Dim frm As New Avisos.frmModCaducado(_conexionOleDb, _avisoClave, _avisoTexto, _redimensionador, _avisoOrigen)
            Dim Result As DialogResult = frm.ShowDialog

            Exit Sub

        End If
        Dim resp As MsgBoxResult
        Dim sql = ""
        ' Employee 1 can never be deleted; the user gets frases.NO_REGISTRO_ELIMINAR instead.
        If Not _idEmpleado = 1 Then

            ' The pending flag is set before the prompt, so it stays True whether the user answers
            ' Ok or Cancel.
            _eliminarPendiente = True
            ' The SET clause is always "Borrado=1", so the row stays in frases.Empleados with its
            ' delete flag raised.
            sql = sql & "Borrado=" & 1 & ""

            resp = MsgBox(" " + _nombreEmpleado + "   " + frases.ELIMINAR_REGISTRO, MsgBoxStyle.OkCancel)
            ' Cancel skips the update.
            If resp = MsgBoxResult.Ok Then
                'eliminar linea
                _conexion.Update_BD_Local(frases.Empleados, sql, "", False, frases.CodEmpNom + _idEmpleado, False, "", "", "", -1)
            End If

            ' Runs after either answer, so the form is reset even when the deletion was cancelled.
            PantallaInicial()
        Else
            MsgBox(frases.NO_REGISTRO_ELIMINAR)
        End If


    End Sub

    ''' <summary>
    ''' Puts the form into edit mode. Accept and Cancel take the screen positions of Exit and
    ''' Delete, while New, Delete and Modify are hidden so no other command can start mid-edit.
    ''' </summary>
    Private Sub BeginEdit(sender As Object, e As EventArgs) Handles cmdmodificar.Click

        habilitardatos()
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True
        cmdnuevo.Visible = False
        cmdeliminar.Visible = False
        cmdmodificar.Visible = False

        bt_aceptar.Top = bt_salir.Top
        bt_cancelar.Top = cmdeliminar.Top

        bt_cancelar.Left = cmdeliminar.Left
        bt_aceptar.Left = bt_salir.Left

        ' The phone, mobile and SS KeyPress handlers check this value. Setting it here turns on
        ' their digits-only filter.
        _estadoOperacion = COMANDO_UPDATE
        colorcajatexto()
        ' colorcajatexto() has already run, so the name field receives focus after the colours are
        ' reset.
        txt_nombre.Focus()
        chek_repartidor.ForeColor = Color.Black

    End Sub

    Private Sub OnFormShownBlank(sender As Object, e As EventArgs)


    End Sub

    Private Sub OnFormResizeBlank(sender As Object, e As EventArgs)


    End Sub

    Private Sub OnSalirMouseOver(sender As Object, e As MouseEventArgs)

        ' FlatAppearance.MouseOverBackColor is the colour a flat button shows while the pointer is
        ' over it. Each of these handlers sets that colour to color_resalto.
        bt_salir.FlatAppearance.MouseOverBackColor = color_resalto

    End Sub

    Private Sub OnCancelarMouseOver(sender As Object, e As MouseEventArgs)

        bt_cancelar.FlatAppearance.MouseOverBackColor = color_resalto

    End Sub

    Private Sub OnAceptarMouseOver(sender As Object, e As MouseEventArgs)

        bt_aceptar.FlatAppearance.MouseOverBackColor = color_resalto

    End Sub

    Private Sub OnEliminarMouseOver(sender As Object, e As MouseEventArgs)

        cmdeliminar.FlatAppearance.MouseOverBackColor = color_resalto

    End Sub

    Private Sub OnModificarMouseOver(sender As Object, e As MouseEventArgs)

        cmdmodificar.FlatAppearance.MouseOverBackColor = color_resalto

    End Sub

    Private Sub OnModificarMouseHover(sender As Object, e As MouseEventArgs)

        cmdmodificar.FlatAppearance.MouseOverBackColor = color_resalto

    End Sub

    Private Sub OnNuevoMouseOver(sender As Object, e As MouseEventArgs)

        ' Besides the hover colour, this also moves focus to the name field and paints it
        ' color_resalto, so a new entry can start there.
        cmdnuevo.FlatAppearance.MouseOverBackColor = color_resalto
        txt_nombre.Focus()
        txt_nombre.BackColor = color_resalto

    End Sub

    ''' <summary>
    ''' Each KeyPress handler is named for the field being typed in. Enter (13) or Tab (9) advances
    ''' through name, surname, NIF, address, town, province, postcode, phone, mobile, SS, mail,
    ''' bank, account, notes and finally Accept.
    ''' </summary>
    Private Sub OnNombreKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nombre.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then
            txt_apellido.Focus()
            ' colorcajatexto() is called before the next field is painted, so color_foco is the
            ' last colour applied and is not overwritten.
            colorcajatexto()
            txt_apellido.BackColor = color_foco
        End If


    End Sub

    Private Sub OnNombreEnter(sender As Object, e As EventArgs) Handles txt_nombre.Click, txt_nombre.Enter

    End Sub

    Private Sub OnApellidoKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_apellido.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then

            txt_nif.Focus()
            colorcajatexto()
            txt_nif.BackColor = color_foco

        End If

    End Sub

    Private Sub OnApellidoEnter(sender As Object, e As EventArgs) Handles txt_apellido.Click, txt_apellido.Enter


    End Sub

    Private Sub OnNifEnter(sender As Object, e As EventArgs) Handles txt_nif.Click, txt_nif.Enter

    End Sub

    Private Sub OnNifKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nif.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then

            txt_direccion.Focus()
            colorcajatexto()
            txt_direccion.BackColor = color_foco

        End If

    End Sub

    Private Sub OnDireccionKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_direccion.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then

            txt_poblacion.Focus()
            colorcajatexto()
            txt_poblacion.BackColor = color_foco

        End If

    End Sub

    Private Sub OnDireccionEnter(sender As Object, e As EventArgs) Handles txt_direccion.Click, txt_direccion.Enter


    End Sub

    Private Sub OnPoblacionEnter(sender As Object, e As EventArgs) Handles txt_poblacion.Click, txt_poblacion.Enter

    End Sub

    Private Sub OnPoblacionKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_poblacion.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then

            txt_provincia.Focus()
            colorcajatexto()
            txt_provincia.BackColor = color_foco

        End If


    End Sub

    Private Sub OnCpKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cp.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then

            txt_telefono.Focus()
            colorcajatexto()
            txt_telefono.BackColor = color_foco

        End If

    End Sub

    Private Sub OnCpEnter(sender As Object, e As EventArgs) Handles txt_cp.Click, txt_cp.Enter

    End Sub

    Private Sub OnProvinciaEnter(sender As Object, e As EventArgs) Handles txt_provincia.Click, txt_provincia.Enter


    End Sub

    Private Sub OnProvinciaKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_provincia.KeyPress


        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then

            txt_cp.Focus()
            colorcajatexto()
            txt_cp.BackColor = color_foco

        End If

    End Sub

    Private Sub OnTelefonoKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_telefono.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then

            txt_movil.Focus()
            colorcajatexto()
            txt_movil.BackColor = color_foco

        End If

        ' When _estadoOperacion is "FALSE" or COMANDO_UPDATE, only digits and control characters
        ' get through. For example, '5' is kept while '-', '+' and ' ' are swallowed. Enter (13)
        ' and Tab (9) are control characters, so the move to the next field above still works.
        If _estadoOperacion = "FALSE" Or _estadoOperacion = COMANDO_UPDATE Then

            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If

        End If

    End Sub
    Private Sub OnTelefonoEnter(sender As Object, e As EventArgs) Handles txt_telefono.Click, txt_telefono.Enter

    End Sub

    Private Sub OnMovilEnter(sender As Object, e As EventArgs) Handles txt_movil.Click, txt_movil.Enter

    End Sub

    Private Sub OnMovilKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_movil.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then

            txt_ss.Focus()
            colorcajatexto()
            txt_ss.BackColor = color_foco

        End If

        ' This is the same digits-only filter as the phone field, under the same two states.
        If _estadoOperacion = "FALSE" Or _estadoOperacion = COMANDO_UPDATE Then

            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If

        End If

    End Sub

    Private Sub OnSsEnter(sender As Object, e As EventArgs) Handles txt_ss.Click, txt_ss.Enter
    End Sub

    Private Sub OnSsKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_ss.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then
            txt_mail.Focus()
            colorcajatexto()
            txt_mail.BackColor = color_foco

        End If

        ' The SS field uses the same filter, so in those states it accepts only digits and control
        ' keys.
        If _estadoOperacion = "FALSE" Or _estadoOperacion = COMANDO_UPDATE Then

            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If

        End If

    End Sub

    Private Sub OnMailEnter(sender As Object, e As EventArgs) Handles txt_mail.Click, txt_mail.Enter


    End Sub

    Private Sub OnMailKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_mail.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then
            txt_banco.Focus()
            colorcajatexto()
            txt_banco.BackColor = color_foco
        End If

    End Sub

    Private Sub OnBancoKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_banco.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then
            txt_cuenta.Focus()
            colorcajatexto()
            txt_cuenta.BackColor = color_foco
        End If
    End Sub

    Private Sub OnBancoEnter(sender As Object, e As EventArgs) Handles txt_banco.Click, txt_banco.Enter

    End Sub

    Private Sub OnCuentaEnter(sender As Object, e As EventArgs) Handles txt_cuenta.Click, txt_cuenta.Enter

    End Sub

    Private Sub OnCuentaKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cuenta.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then
            txt_observaciones.Focus()
            colorcajatexto()
            txt_observaciones.BackColor = color_foco
        End If
    End Sub

    Private Sub OnObservacionesEnter(sender As Object, e As EventArgs) Handles txt_observaciones.Click, txt_observaciones.Enter

    End Sub


    Private Sub OnObservacionesKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_observaciones.KeyPress

        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 9 Then
            ' The last field hands focus to the Accept button. The button is painted color_resalto
            ' before colorcajatexto() runs.
            bt_aceptar.Focus()
            bt_aceptar.BackColor = color_resalto
            colorcajatexto()
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick an employee colour. Cancelling the dialog leaves the button, its Tag and
    ''' _tagColorEmpleado unchanged.
    ''' </summary>
    Private Sub OnColorEmpleadoClick(sender As Object, e As EventArgs) Handles bt_color_empleado.Click


        Dim dlg As New ColorDialog
        If dlg.ShowDialog() = DialogResult.OK Then
            ' ToArgb returns a signed Integer, and it is stored as text. Opaque red, for example,
            ' becomes "-65536". The string is never empty, so the Length test always passes.
            Dim colorArgb As String = dlg.Color.ToArgb
            If colorArgb.Length > 0 Then
                ' sender is handled late-bound. This handler is attached only to
                ' bt_color_empleado, so the Tag written here is the same one read into
                ' _tagColorEmpleado below.
                sender.Tag = colorArgb
                sender.BackColor = dlg.Color

            End If

            _tagColorEmpleado = bt_color_empleado.Tag
            bt_color_empleado.FlatAppearance.BorderColor = color_marcoboton
            ' A border size of 0 hides the frame once a colour has been chosen.
            bt_color_empleado.FlatAppearance.BorderSize = 0
        End If

    End Sub

    ''' <summary>
    ''' Lets the user choose a photo, starting in the Imagen folder under the application directory,
    ''' with JPG as the default filter. RestoreDirectory puts the process's current directory back
    ''' after the dialog closes.
    ''' </summary>
    Private Sub OnFotoClick(sender As Object, e As EventArgs) Handles pic_foto.Click

        Dim dlg As New OpenFileDialog

        dlg.Title = "Tienda Modelo Local Image para " + txt_nombre.Text
        dlg.InitialDirectory = Application.StartupPath + "\Imagen"
        dlg.Filter = "JPG Files (*.jpg)|*.jpg|JPEG Files(*.jpeg)|*.jpeg|PNG files (*.png)|*.png|all files (*.*)|*.*"
        dlg.FilterIndex = 1
        dlg.RestoreDirectory = True
        If dlg.ShowDialog() = DialogResult.OK Then
            Dim imagen As String = dlg.FileName
            If imagen.Length > 0 Then

                ' The size check runs before anything is changed. A file that is too large leaves
                ' the picture and its Tag as they were.
                If IsFileSizeValid(imagen) = True Then
                    ' The Tag keeps the full file path and the picture is loaded from that same
                    ' path, so the stored path and the image on screen always match.
                    sender.Tag = imagen
                    sender.Load(imagen)

                Else
                    MsgBox("La imagen supera los 50K" + vbCrLf + "Seleccione de nuevo", vbInformation, "Advertencia")
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' FileLen gives the file size in bytes. The limit is inclusive: 75000 bytes passes and 75001
    ''' fails. FileLen raises an error if the path does not exist.
    ''' </summary>
    Private Function IsFileSizeValid(ByVal ruta As String) As Boolean
        Dim longimagen As Long

        longimagen = FileLen(ruta)

        If longimagen > 75000 Then
            Return False
        Else
            Return True
        End If

    End Function


    Private Sub OnFotoLoadBlank(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Each Leave handler resets the field colours and then paints its own field color_foco. These
    ''' handlers have no Handles clause here, so they only run for whatever events they are attached
    ''' to elsewhere.
    ''' </summary>
    Private Sub OnApellidoLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_apellido.BackColor = color_foco
    End Sub

    Private Sub OnNifLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_nif.BackColor = color_foco
    End Sub

    Private Sub OnDireccionLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_direccion.BackColor = color_foco
    End Sub

    Private Sub OnPoblacionLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_poblacion.BackColor = color_foco
    End Sub

    Private Sub OnProvinciaLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_provincia.BackColor = color_foco
    End Sub

    Private Sub OnCpLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_cp.BackColor = color_foco
    End Sub

    Private Sub OnTelefonoLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_telefono.BackColor = color_foco
    End Sub

    Private Sub OnMovilLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_movil.BackColor = color_foco
    End Sub

    Private Sub OnSsLeave(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_ss.BackColor = color_foco
    End Sub

End Class
End Namespace
