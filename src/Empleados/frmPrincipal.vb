' Maintains employee records on a touch-screen form. PantallaInicial fills a panel with one button
' per non-deleted row of the Empleados table. Clicking a button stores that row's id in
' _idEmpleado and calls cargardatosempleadoseleccionado, which copies the record's columns into
' the text boxes, checkboxes, photo and colour button. CmdNuevoClick clears and unlocks the fields
' and marks the operation as an insert, while Cancelar returns to the initial screen and relocks
' them. BloquearDatos and colorcajatexto share the box list from CajasDatos, so a box added there
' is both locked and coloured.
Imports Avisos
Imports PanelTactil2017
Imports UtilidadesNet


Namespace Empleados
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form


    Dim _conexion As ConexionNet
    Dim _licenseChecker As Utilidades1Net
    ''' <summary>
    ''' Selected employee's key as text, taken from a panel button's Tag; an empty value makes
    ''' cargardatosempleadoseleccionado fall back to employee 1.
    ''' </summary>
    Dim _idEmpleado As String
    ''' <summary>
    ''' Holds COMANDO_INSERT or COMANDO_UPDATE to name the pending operation; within this code only
    ''' the insert value is assigned.
    ''' </summary>
    Dim _estadoOperacion As String
    Dim _esRepartidor As Boolean
    Dim _rutaFoto As String
    ''' <summary>
    ''' Snapshot of the colour button's Tag at load time: the raw stored colour value, or an empty
    ''' string when the employee has none.
    ''' </summary>
    Dim _tagColorEmpleado As String
    Dim _conexionOleDb As OleDb.OleDbConnection
    Dim _redimensionador As RedimensionarNet
    ''' <summary>
    ''' These three are passed unchanged to frmAvisoLimite when the item limit is reached;
    ''' _avisoOrigen receives the constructor's idiomaTrad argument.
    ''' </summary>
    Dim _avisoClave As String
    Dim _avisoTexto As String
    Dim _avisoOrigen As String
    Dim _eliminarPendiente As Boolean
    ''' <summary>
    ''' Values as loaded from the record, kept apart from what the user later types into the
    ''' controls.
    ''' </summary>
    Dim _nombreEmpleado As String
    Dim _activoEmpleado As String
    Dim _fotoEmpleado As String
    Dim _idOficialEmpleado As String

    Const COMANDO_INSERT As String = "NUEVO"
    Const COMANDO_UPDATE As String = "EDITAR"
    Const TABLE_EMPLEADO As String = "Empleados"
    ''' <summary>
    ''' Folder appended to Application.StartupPath when loading photos, so an imagen value of x.jpg
    ''' is read from StartupPath/Imagenes/x.jpg.
    ''' </summary>
    Const PATH_IMAGEN_EMPLEADO As String = "/Imagenes/"

    ''' <summary>
    ''' Public colours set by the caller; if left unset they stay Color.Empty when buttons and boxes
    ''' are painted.
    ''' </summary>
    Public color_resalto As Color
    Public color_boton As Color
    Public color_foco As Color

    Friend WithEvents chkNivelAcceso As System.Windows.Forms.CheckBox
    Friend WithEvents chkControlHorario As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The same OleDb connection is kept raw for frmAvisoLimite and also wrapped in ConexionNet,
    ''' which runs every query in this form.
    ''' </summary>
    Public Sub New(conexion As OleDb.OleDbConnection, disco As String, proc As String, idiomaTrad As String)
        InitializeComponent()
        _conexionOleDb = conexion
        _conexion = New ConexionNet(conexion)
        _licenseChecker = New Utilidades1Net(disco, proc)
        _colorizer = New ColorearNet
        _avisoOrigen = idiomaTrad
    End Sub

    '********************************************************************************
    '******************************* MODIFICAR DATOS EMPLEADOS**************************************
    '********************************************************************************
    Public Sub cargardatosempleadoseleccionado()
        ' An empty id becomes 1, so the initial screen always shows employee 1; the Integer is
        ' stored as the string "1".
        If _idEmpleado = "" Then _idEmpleado = 1

        Dim SQL = "select * from clientes where nempleado = " & _idEmpleado & ""

        Dim m_dataReader As DataTableReader
        m_dataReader = _conexion.ConsultaBD_DataTableReader(SQL)
        ' If no row matches, the body never runs and the controls keep what they last showed; if
        ' several match, the last row wins.
        Do While m_dataReader.Read()
            '--------------------------------------------------------------------

            bt_color_empleado.Tag = m_dataReader("color").ToString
            If m_dataReader("color").ToString.Length > 0 Then
                ' The column holds a packed ARGB integer and alpha is forced to 255 so the colour
                ' is opaque: a stored 255 gives ARGB (0,0,0,255), shown as solid blue.
                bt_color_empleado.BackColor = Color.FromArgb(255, Color.FromArgb(m_dataReader("color")))
                _tagColorEmpleado = bt_color_empleado.Tag
            Else
                bt_color_empleado.BackColor = color_boton
                _tagColorEmpleado = bt_color_empleado.Tag
            End If


            ' The previous picture and any picked path are cleared, so an employee with no photo
            ' shows none and a null image leaves _rutaFoto empty.
            pic_foto.Image = Nothing
            pic_foto.Tag = ""
            If IsDBNull(m_dataReader("imagen")) Then
                _rutaFoto = ""
            Else
                If m_dataReader("imagen").ToString.Length > 0 Then
                    ' The picture loads only when the file exists, but the stored name still
                    ' reaches _rutaFoto below, so a missing file does not lose the reference.
                    If IO.File.Exists(Application.StartupPath & PATH_IMAGEN_EMPLEADO & m_dataReader("imagen")) Then
                        pic_foto.Image = Image.FromFile(Application.StartupPath & PATH_IMAGEN_EMPLEADO & m_dataReader("imagen"))
                    End If
                End If

                _rutaFoto = m_dataReader("imagen")
            End If
            '---------------------------------------------------------------------

            _esRepartidor = m_dataReader("repartidor")
            If _esRepartidor = True Then
                chek_repartidor.Checked = True
            Else
                chek_repartidor.Checked = False
            End If

            ' IIf evaluates both branches, but the reader value is used only when it is not
            ' DBNull, so a null column shows as an empty box.
            txt_nombre.Text = IIf(IsDBNull(m_dataReader("nombre")), "", m_dataReader("nombre"))
            _nombreEmpleado = txt_nombre.Text
            txt_apellido.Text = IIf(IsDBNull(m_dataReader("apellidos")), "", m_dataReader("apellidos"))
            txt_direccion.Text = IIf(IsDBNull(m_dataReader("direccion")), "", m_dataReader("direccion"))
            txt_poblacion.Text = IIf(IsDBNull(m_dataReader("poblacion")), "", m_dataReader("poblacion"))
            txt_provincia.Text = IIf(IsDBNull(m_dataReader("provincia")), "", m_dataReader("provincia"))
            txt_cp.Text = IIf(IsDBNull(m_dataReader("cp")), "", m_dataReader("cp"))
            txt_nif.Text = IIf(IsDBNull(m_dataReader("nif")), "", m_dataReader("nif"))
            txt_mail.Text = IIf(IsDBNull(m_dataReader("mail")), "", m_dataReader("mail"))
            txt_telefono.Text = IIf(IsDBNull(m_dataReader("telefono")), "", m_dataReader("telefono"))
            txt_movil.Text = IIf(IsDBNull(m_dataReader("movil")), "", m_dataReader("movil"))
            txt_ss.Text = IIf(IsDBNull(m_dataReader("ss")), "", m_dataReader("ss"))
            txt_observaciones.Text = IIf(IsDBNull(m_dataReader("observaciones")), "", m_dataReader("observaciones"))
            txt_banco.Text = IIf(IsDBNull(m_dataReader("banco")), "", m_dataReader("banco"))
            txt_cuenta.Text = IIf(IsDBNull(m_dataReader("cuenta")), "", m_dataReader("cuenta"))

            ' Only a stored value of exactly 1 checks the box; 0 or any other number leaves it
            ' unchecked.
            chkControlHorario.Checked = IIf(m_dataReader("controlhorario") = 1, True, False)

            chkNivelAcceso.Checked = IIf(m_dataReader("nivelacceso") = 1, True, False)

            ' Not shown on the screen, but kept so that Modificar writes them back unchanged.
            _activoEmpleado = m_dataReader("activo").ToString
            _fotoEmpleado = m_dataReader("foto").ToString
            _idOficialEmpleado = m_dataReader("idempleadooficial").ToString


        Loop

        ' After loading, the name box takes focus and the highlight colour, marking the record as
        ' the current one.
        txt_nombre.Focus()

        txt_nombre.BackColor = color_resalto
    End Sub


    '********************************************************************************
    '******************************* NUEVO EMPLEADO**************************************
    '********************************************************************************
    Private Sub CmdNuevoClick(sender As Object, e As EventArgs) Handles cmdnuevo.Click
        ' Asks the license helper about the Empleados item count; False lets a new record start,
        ' True shows the limit notice instead.
        If _licenseChecker.ComprobarLimiteItems("Empleados") = False Then

            limpiarcajas()
            habilitardatos()

            bt_aceptar.Visible = True
            bt_cancelar.Visible = True

            cmdnuevo.Visible = False
            cmdeliminar.Visible = False
            cmdmodificar.Visible = False
            ' Aceptar takes Salir's place and Cancelar takes Eliminar's, which works because Salir
            ' is hidden by habilitardatos and Eliminar is hidden just above.
            bt_aceptar.Top = bt_salir.Top
            bt_cancelar.Top = cmdeliminar.Top
            bt_cancelar.Left = cmdeliminar.Left
            bt_aceptar.Left = bt_salir.Left

            ' Marks the pending operation as an insert for whatever later handles Aceptar.
            _estadoOperacion = COMANDO_INSERT

            colorcajatexto()

            txt_nombre.Focus()

            txt_nombre.BackColor = color_foco

            chek_repartidor.ForeColor = Color.Black

        Else
            ' Modal notice; nothing else runs in this branch, so the form stays in its initial
            ' state after it closes.
            Dim limite As New frmAvisoLimite(_conexionOleDb, _avisoClave, _avisoTexto, _redimensionador, _avisoOrigen, "Empleados")
            Dim resp As DialogResult = limite.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' New records start with time control and access level checked and an empty colour tag, which
    ''' the load code reads as meaning color_boton.
    ''' </summary>
    Public Sub limpiarcajas()
        txt_nombre.Text = ""
        txt_nif.Text = ""
        txt_direccion.Text = ""
        txt_poblacion.Text = ""
        txt_provincia.Text = ""
        txt_cp.Text = ""
        txt_telefono.Text = ""
        txt_movil.Text = ""
        txt_mail.Text = ""
        txt_observaciones.Text = ""
        txt_banco.Text = ""
        txt_cuenta.Text = ""
        txt_apellido.Text = ""
        txt_ss.Text = ""
        chek_repartidor.Checked = False

        pic_foto.Image = Nothing
        pic_foto.Tag = ""

        bt_color_empleado.BackColor = color_boton
        bt_color_empleado.Tag = ""
        bt_color_empleado.FlatAppearance.BorderSize = 0

        chkControlHorario.Checked = True

        chkNivelAcceso.Checked = True

    End Sub

    '********************************************************************************
    '******************************* CANCELAR OPERACIÓN**************************************
    '********************************************************************************
    Private Sub CmdCancelarClick(sender As Object, e As EventArgs) Handles bt_cancelar.Click
        ' PantallaInicial restores the command buttons, rebuilds the panel and reloads employee 1;
        ' deshabilitardatos then relocks the fields and shows Salir again.
        PantallaInicial()
        deshabilitardatos()
    End Sub

    Private Sub OnSalirClick(sender As Object, e As EventArgs) Handles bt_salir.Click
        Me.Close()
    End Sub

    '********************************************************************************
    '******************************* PANTALLA INICIAL **************************************
    '********************************************************************************
    ''' <summary>
    ''' New, modify and delete shown, accept and cancel hidden; the panel holds one button per
    ''' employee not deleted, and the default employee is loaded.
    ''' </summary>
    Public Sub PantallaInicial()
        cmdnuevo.Visible = True
        cmdmodificar.Visible = True
        cmdeliminar.Visible = True
        bt_aceptar.Visible = False
        bt_cancelar.Visible = False

        ' Clearing first keeps repeated calls, such as after Cancelar, from stacking duplicate
        ' buttons.
        PanelTactil_empleados.Controls.Clear()
        Dim dtr As DataTableReader = _conexion.ConsultaBD_DataTableReader("select IDEmpleado, Nombre, ColorEmpleado from " & TABLE_EMPLEADO & " where Borrado = 0 order by IDEmpleado")
        Do While dtr.Read()
            Dim boton As New Button
            boton.Size = New Size(110, 90)
            boton.Text = dtr("Nombre").ToString
            boton.Tag = dtr("IDEmpleado").ToString
            If dtr("ColorEmpleado").ToString.Length > 0 Then
                boton.BackColor = Color.FromArgb(255, Color.FromArgb(dtr("ColorEmpleado")))
            Else
                boton.BackColor = color_boton
            End If
            ' Each button carries its employee id in Tag, which OnEmpleadoClick reads back.
            AddHandler boton.Click, AddressOf OnEmpleadoClick
            PanelTactil_empleados.Controls.Add(boton)
        Loop
        dtr.Close()

        ' Resetting the id makes the following load fall back to employee 1.
        _idEmpleado = ""
        cargardatosempleadoseleccionado()
    End Sub

    Private Sub OnEmpleadoClick(sender As Object, e As EventArgs)
        ' sender is read late-bound, relying on it being one of the buttons built in
        ' PantallaInicial, whose Tag holds the id.
        _idEmpleado = sender.Tag
        cargardatosempleadoseleccionado()
    End Sub

    Public Sub habilitardatos()
        BloquearDatos(False)
    End Sub

    Public Sub deshabilitardatos()
        BloquearDatos(True)
    End Sub

    ''' <summary>
    ''' Single switch for edit mode: True makes boxes read-only and disables the other inputs, False
    ''' opens them; Salir's visibility follows the same flag.
    ''' </summary>
    Private Sub BloquearDatos(bloquear As Boolean)
        For Each caja As TextBox In CajasDatos()
            caja.ReadOnly = bloquear
        Next
        chek_repartidor.Enabled = Not bloquear
        chkControlHorario.Enabled = Not bloquear
        chkNivelAcceso.Enabled = Not bloquear
        pic_foto.Enabled = Not bloquear
        bt_color_empleado.Enabled = Not bloquear
        ' While an edit is open Aceptar stands in Salir's place, so Salir is hidden.
        bt_salir.Visible = bloquear
    End Sub

    Public Sub colorcajatexto()
        For Each caja As TextBox In CajasDatos()
            ' color_cajatexto is applied to every box in CajasDatos, giving the same set that
            ' BloquearDatos locks.
            caja.BackColor = color_cajatexto
        Next
    End Sub

    ''' <summary>
    ''' The one list of editable text boxes; a box missing from it is neither locked nor recoloured.
    ''' </summary>
    Private Function CajasDatos() As TextBox()
        Return {txt_nombre, txt_apellido, txt_nif, txt_direccion, txt_poblacion, txt_provincia, txt_cp,
                txt_telefono, txt_movil, txt_ss, txt_mail, txt_banco, txt_cuenta, txt_observaciones}
    End Function

End Class
End Namespace
