' Saves the employee shown on the form, inserting a new row when _estadoOperacion equals
' COMANDO_INSERT and updating the selected row when it equals COMANDO_UPDATE. In both modes a
' newly chosen photo is copied into the application's image folder, empty name boxes get
' placeholder text, and every column is packed into one comma-separated column='value' string that
' _conexion receives. After a successful write the employee is reloaded through
' cargardatosempleadoseleccionado and the accept/cancel buttons give way to new, modify and
' delete. The shared tail recolors and focuses the name box and locks the fields only when a row
' was written.
Imports System.Drawing.Color
Imports System.IO
Imports Avisos.frmAvisos
Imports UtilidadesNet

Namespace Empleados
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region "Botones Principales"
    ''' <summary>
    ''' The two If blocks test different constants, so at most one runs per click; any other
    ''' _estadoOperacion value goes straight to the shared tail with ok still False.
    ''' </summary>
    Private Sub SaveEmployee(sender As Object, e As EventArgs) Handles bt_aceptar.Click

        Dim cadenacampos As String = ""
        ' Set True only after a row is written. It decides whether deshabilitardatos locks the
        ' fields at the end.
        Dim ok As Boolean = False
        Dim nombrefoto As String = ""
        ' In insert mode activo, rutafoto and idempleadooficial stay empty, so a new row gets
        ' Activo='', FOTO='' and IDEmpleadoOficial=''.
        Dim activo As String = ""
        Dim rutafoto As String = ""
        Dim rutafotoorigen As String = ""

        ' Both Booleans come from the same setting's InnerText, so CargaPorEntradaDato and
        ' ControlHorario are written with equal values. The text must convert to Boolean (such as
        ' "True" or "False"), or the conversion throws before anything is saved.
        Dim carga As Boolean = Config_BBDD.FICHAJECARGAPORLASENTRADADATO.InnerText
        Dim ControlHorario As Boolean = Config_BBDD.FICHAJECARGAPORLASENTRADADATO.InnerText
        Dim idempleadooficial As String = ""


        ' If HasNombre() returns True, nothing is written and the buttons are not swapped, and the
        ' form stays open for editing so the name can be corrected.
        If _estadoOperacion = COMANDO_INSERT Then
            'AÑADO UN REGISTRO A LA TABLA DE EMPLEADOS
            If HasNombre() = False Then

                ' pic_foto.Tag holds the full source path of a photo picked in this session. When
                ' it is empty, nombrefoto stays "" and a new row gets ImagenPeq=''.
                If pic_foto.Tag <> "" Then
                    ' With Resume Next, a failed copy is ignored and the row still records the
                    ' file name.
                    On Error Resume Next
                    rutafotoorigen = pic_foto.Tag
                    nombrefoto = Path.GetFileName(rutafotoorigen)
                    ' The target is StartupPath plus PATH_IMAGEN_EMPLEADO plus the bare file name.
                    ' Only that file name, not the folder, goes into ImagenPeq.
                    FileCopy(rutafotoorigen, Application.StartupPath & PATH_IMAGEN_EMPLEADO & nombrefoto)
                    ' Restores normal exception handling for the rest of the method.
                    On Error GoTo 0
                Else

                End If

                ' _esRepartidor is a form field, so the value set here is still there after the
                ' method returns.
                If chek_repartidor.Checked = True Then
                    _esRepartidor = True
                Else
                    _esRepartidor = False
                End If

                ' A Tag that is Nothing or "" falls back to White.ToArgb, which is -1, giving
                ' ColorEmpleado='-1'.
                If IsNothing(bt_color_empleado.Tag) = False Then
                    If bt_color_empleado.Tag <> "" Then
                        _tagColorEmpleado = bt_color_empleado.Tag
                    Else
                        _tagColorEmpleado = White.ToArgb
                    End If

                Else
                    _tagColorEmpleado = White.ToArgb
                End If

                Dim idempleado As Long

                ' The placeholder text is both shown in the box and saved as the name, so a blank
                ' name is never written.
                If txt_apellido.Text = "" Then
                    txt_apellido.Text = "Es un dato necesario"
                End If
                If txt_nombre.Text = "" Then
                    txt_nombre.Text = "Es un dato necesario"
                End If

                ' IsDBNull is True only for a DBNull value, and Text is a String, so each IIf
                ' yields the current text. Empty optional boxes are saved as '', not as
                ' "nodisponible".
                txt_nombre.Text = IIf(IsDBNull(txt_nombre.Text) = True, "Es un dato necesario", txt_nombre.Text)
                txt_apellido.Text = IIf(IsDBNull(txt_apellido.Text) = True, "Es un dato necesario", txt_apellido.Text)
                txt_nif.Text = IIf(IsDBNull(txt_nif.Text) = True, "nodisponible", txt_nif.Text)
                txt_direccion.Text = IIf(IsDBNull(txt_direccion.Text) = True, "nodisponible", txt_direccion.Text)
                txt_poblacion.Text = IIf(IsDBNull(txt_poblacion.Text) = True, "nodisponible", txt_poblacion.Text)
                txt_provincia.Text = IIf(IsDBNull(txt_provincia.Text) = True, "nodisponible", txt_provincia.Text)
                txt_cp.Text = IIf(IsDBNull(txt_cp.Text) = True, "nodisponible", txt_cp.Text)
                txt_telefono.Text = IIf(IsDBNull(txt_telefono.Text) = True, "nodisponible", txt_telefono.Text)
                txt_movil.Text = IIf(IsDBNull(txt_movil.Text) = True, "nodisponible", txt_movil.Text)
                txt_mail.Text = IIf(IsDBNull(txt_mail.Text) = True, "nodisponible", txt_mail.Text)
                txt_observaciones.Text = IIf(IsDBNull(txt_observaciones.Text) = True, "Es un dato necesario", txt_observaciones.Text)
                txt_banco.Text = IIf(IsDBNull(txt_banco.Text) = True, "nodisponible", txt_banco.Text)
                txt_cuenta.Text = IIf(IsDBNull(txt_cuenta.Text) = True, "nodisponible", txt_cuenta.Text)

                ' The new key is quoted into IDEmpleado and later copied to _idEmpleado, so the
                ' reload finds this row.
                idempleado = ObtenerCodigoEmpleados() 'le pasas la tabla que contiene la secuencia que quieres coger el dato
                cadenacampos = "IDEmpleado='" & idempleado & "',"

                ' Replace doubles each apostrophe so the text stays inside its single-quoted
                ' literal; for example, a'b becomes 'a''b'.
                cadenacampos = cadenacampos & "Nombre='" & Replace(txt_nombre.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Apellido='" & Replace(txt_apellido.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Nif='" & Replace(txt_nif.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Direccion='" & Replace(txt_direccion.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Cp='" & Replace(txt_cp.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Poblacion='" & Replace(txt_poblacion.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Provincia='" & Replace(txt_provincia.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Email='" & Replace(txt_mail.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Telefono='" & Replace(txt_telefono.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Movil='" & Replace(txt_movil.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",ImagenPeq='" & Replace(nombrefoto, "'", "''") & "'"
                ' The color value is concatenated without Replace.
                cadenacampos = cadenacampos & ",ColorEmpleado='" & _tagColorEmpleado & "'"
                cadenacampos = cadenacampos & ",Observaciones='" & Replace(txt_observaciones.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Banco='" & Replace(txt_banco.Text, "'", "''") & "'"
                cadenacampos = cadenacampos & ",Cuenta='" & Replace(txt_cuenta.Text, "'", "''") & "'"
                ' txt_ss is not in the IIf list above, so it is written exactly as typed.
                cadenacampos = cadenacampos & ",SS='" & Replace(txt_ss.Text, "'", "''") & "'"
                ' A Boolean concatenated into a string becomes "True" or "False", giving for
                ' example EsRepartidor='True'.
                cadenacampos = cadenacampos & ",EsRepartidor='" & _esRepartidor & "'"
                ' AvisoEntrada is written as 'False' on both insert and update.
                cadenacampos = cadenacampos & ",AvisoEntrada='" & False & "'"
                cadenacampos = cadenacampos & ",Activo='" & activo & "'"
                cadenacampos = cadenacampos & ",FOTO='" & rutafoto & "'"
                cadenacampos = cadenacampos & ",CargaPorEntradaDato='" & carga & "'"
                cadenacampos = cadenacampos & ",ControlHorario='" & ControlHorario & "'"
                cadenacampos = cadenacampos & ",IDEmpleadoOficial='" & idempleadooficial & "'"

                ' The check boxes are stored as 1 or 0, while EsRepartidor is stored as the text
                ' True or False.
                cadenacampos = cadenacampos & ",ControlHorarioActivado='" & IIf(chkControlHorario.Checked = True, 1, 0) & "'"
                cadenacampos = cadenacampos & ",NivelAcceso='" & IIf(chkNivelAcceso.Checked = True, 1, 0) & "'"

                ' The table name and the packed field string are the only values passed that are
                ' not empty or False.
                _conexion.Insert_BD_Local(TABLE_EMPLEADO, cadenacampos, "", False, "")

                ' _idEmpleado must be set before cargardatosempleadoseleccionado, which loads the
                ' employee identified by it. Here that is the row just inserted.
                PantallaInicial()
                _idEmpleado = idempleado
                cargardatosempleadoseleccionado()

                ' Hides accept/cancel and shows new, delete and modify, leaving the form in browse
                ' mode.
                bt_aceptar.Visible = False
                bt_cancelar.Visible = False
                cmdnuevo.Visible = True
                cmdeliminar.Visible = True
                cmdmodificar.Visible = True
                ok = True

            End If
        End If

        If _estadoOperacion = COMANDO_UPDATE Then
            ' If no new photo was picked, ImagenPeq keeps the stored name.
            If pic_foto.Tag <> "" Then
                On Error Resume Next
                rutafotoorigen = pic_foto.Tag
                nombrefoto = Path.GetFileName(rutafotoorigen)
                FileCopy(rutafotoorigen, Application.StartupPath & PATH_IMAGEN_EMPLEADO & nombrefoto)
                On Error GoTo 0
            Else
                ' _rutaFoto carries the stored file name back into ImagenPeq unchanged.
                nombrefoto = _rutaFoto

            End If

            If chek_repartidor.Checked = True Then
                _esRepartidor = True
            Else
                _esRepartidor = False
            End If

            ' Unlike insert, the Tag is taken as it is, with no white fallback for Nothing or "".
            _tagColorEmpleado = bt_color_empleado.Tag

            ' Activo, FOTO and IDEmpleadoOficial keep the stored values, apostrophes doubled.
            activo = Replace(_activoEmpleado, "'", "''")
            rutafoto = Replace(_fotoEmpleado, "'", "''")
            idempleadooficial = Replace(_idOficialEmpleado, "'", "''")

            If txt_apellido.Text = "" Then
                txt_apellido.Text = "Es un dato necesario"
            End If
            If txt_nombre.Text = "" Then
                txt_nombre.Text = "Es un dato necesario"
            End If


            txt_nombre.Text = IIf(IsDBNull(txt_nombre.Text) = True, "Es un dato necesario", txt_nombre.Text)
            txt_apellido.Text = IIf(IsDBNull(txt_apellido.Text) = True, "Es un dato necesario", txt_apellido.Text)
            txt_nif.Text = IIf(IsDBNull(txt_nif.Text) = True, "nodisponible", txt_nif.Text)
            txt_direccion.Text = IIf(IsDBNull(txt_direccion.Text) = True, "nodisponible", txt_direccion.Text)
            txt_poblacion.Text = IIf(IsDBNull(txt_poblacion.Text) = True, "nodisponible", txt_poblacion.Text)
            txt_provincia.Text = IIf(IsDBNull(txt_provincia.Text) = True, "nodisponible", txt_provincia.Text)
            txt_cp.Text = IIf(IsDBNull(txt_cp.Text) = True, "nodisponible", txt_cp.Text)
            txt_telefono.Text = IIf(IsDBNull(txt_telefono.Text) = True, "nodisponible", txt_telefono.Text)
            txt_movil.Text = IIf(IsDBNull(txt_movil.Text) = True, "nodisponible", txt_movil.Text)
            txt_mail.Text = IIf(IsDBNull(txt_mail.Text) = True, "nodisponible", txt_mail.Text)
            txt_observaciones.Text = IIf(IsDBNull(txt_observaciones.Text) = True, "Es un dato necesario", txt_observaciones.Text)
            txt_banco.Text = IIf(IsDBNull(txt_banco.Text) = True, "nodisponible", txt_banco.Text)
            txt_cuenta.Text = IIf(IsDBNull(txt_cuenta.Text) = True, "nodisponible", txt_cuenta.Text)

            ' The list leaves out IDEmpleado, so an update never changes the key. All other
            ' columns are rewritten.
            cadenacampos = "Nombre='" & Replace(txt_nombre.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Apellido='" & Replace(txt_apellido.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Nif='" & Replace(txt_nif.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Direccion='" & Replace(txt_direccion.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Cp='" & Replace(txt_cp.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Poblacion='" & Replace(txt_poblacion.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Provincia='" & Replace(txt_provincia.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Email='" & Replace(txt_mail.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Telefono='" & Replace(txt_telefono.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Movil='" & Replace(txt_movil.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",ImagenPeq='" & Replace(nombrefoto, "'", "''") & "'"
            cadenacampos = cadenacampos & ",ColorEmpleado='" & _tagColorEmpleado & "'"
            cadenacampos = cadenacampos & ",Observaciones='" & Replace(txt_observaciones.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Banco='" & Replace(txt_banco.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",Cuenta='" & Replace(txt_cuenta.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",SS='" & Replace(txt_ss.Text, "'", "''") & "'"
            cadenacampos = cadenacampos & ",EsRepartidor='" & _esRepartidor & "'"
            cadenacampos = cadenacampos & ",AvisoEntrada='" & False & "'"
            cadenacampos = cadenacampos & ",Activo='" & activo & "'"
            cadenacampos = cadenacampos & ",FOTO='" & rutafoto & "'"
            cadenacampos = cadenacampos & ",CargaPorEntradaDato='" & carga & "'"
            cadenacampos = cadenacampos & ",ControlHorario='" & ControlHorario & "'"
            cadenacampos = cadenacampos & ",IDEmpleadoOficial='" & idempleadooficial & "'"
            cadenacampos = cadenacampos & ",ControlHorarioActivado='" & IIf(chkControlHorario.Checked = True, 1, 0) & "'"
            cadenacampos = cadenacampos & ",NivelAcceso='" & IIf(chkNivelAcceso.Checked = True, 1, 0) & "'"

            ' The Where clause targets _idEmpleado, the currently selected employee. Unlike
            ' insert, PantallaInicial is not called before the reload.
            _conexion.Update_BD_Local(TABLE_EMPLEADO, cadenacampos, "", False, "Where IDEmpleado='" & _idEmpleado & "'", False, "", "", "", -1)
            ' Reloads the row just written, so the form shows the stored values, including any
            ' placeholder text.
            cargardatosempleadoseleccionado()

            bt_aceptar.Visible = False
            bt_cancelar.Visible = False
            cmdnuevo.Visible = True
            cmdmodificar.Visible = True
            cmdeliminar.Visible = True
            ok = True

        End If

        ' These steps run in every state. The fields are locked only once a row was saved, so an
        ' insert blocked by HasNombre() leaves them open to correct the name.
        colorcajatexto()
        ' The focus moves to the name box in every mode, including a blocked insert, so the name
        ' can be typed first.
        txt_nombre.Focus()
        ' This runs after colorcajatexto, so the highlight on the name box is not overwritten by
        ' the general recoloring.
        txt_nombre.BackColor = color_resalto
        ' deshabilitardatos runs only when ok is True, so a state that wrote nothing leaves the
        ' fields editable.
        If ok Then deshabilitardatos()

    End Sub


#End Region

End Class
End Namespace
