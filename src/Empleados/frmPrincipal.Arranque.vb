' Startup, licence gate, on-screen keyboard and resizing logic for the main employee form. Callers
' get the form through the shared Instance property, which creates one form or reactivates the
' existing one; closing the form and a failed licence check both clear that shared reference.
' After construction, lanzarPrincipal must be called: it prepares the report connection, colours,
' scales and translates the form, caches the palette and then builds the initial screen. Text
' boxes record themselves as active when they gain focus, and the keyboard buttons type into that
' box through EscribirTeclado, each button's Tag giving the key.
Imports UtilidadesNet
Imports Avisos

Namespace Empleados
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last text box that gained focus and the target of every keyboard button; while it is
    ''' Nothing, EscribirTeclado does nothing.
    ''' </summary>
    Private _activeTextBox As TextBox
    Dim _reportConnection As OleDb.OleDbConnection
    Dim _colorizer As UtilidadesNet.ColorearNet
    ''' <summary>
    ''' Width and height the layout was last scaled to; OnResizeForm uses this pair as the starting
    ''' size of each rescale.
    ''' </summary>
    Dim _originalWidth As Double
    Dim _originalHeight As Double
    Dim _translator As IdiomasNet
    Dim _fontColor As Color

    ''' <summary>
    ''' Palette fields filled by lanzarPrincipal from the colorizer; color_padre receives the child
    ''' colour, the same value as color_hijo.
    ''' </summary>
    Public color_padre As Color
    Public color_marcoboton As Color
    Public color_hijo As Color
    Public color_letra As Color
    Public color_cajatexto As Color
    Public color_barra As Color

    Private Shared _instance As frmPrincipal

    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Resets every box to the normal colour through colorcajatexto, then paints this box with the
    ''' focus colour.
    ''' </summary>
    Private Sub HighlightMailBox(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_mail.BackColor = color_foco
    End Sub

    Private Sub HighlightBankBox(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_banco.BackColor = color_foco
    End Sub

    Private Sub HighlightAccountBox(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_cuenta.BackColor = color_foco
    End Sub

    Private Sub HighlightObservationsBox(sender As Object, e As EventArgs)
        colorcajatexto()
        txt_observaciones.BackColor = color_foco
    End Sub

    ''' <summary>
    ''' When the licence fails, the expiry dialog is shown modally, the shared instance is cleared
    ''' so the next Instance call builds a new form, and this form closes during Load.
    ''' </summary>
    Private Sub CheckLicenseOnLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsLicenseValid() = False Then
            Dim frm As New frmModCaducado(_conexionOleDb, _avisoClave, _avisoTexto, _redimensionador, _avisoOrigen)
            Dim i As Windows.Forms.DialogResult = frm.ShowDialog()
            _instance = Nothing
            Me.Close()
        End If
    End Sub


    ' Mono's Form.SetVisibleCore reads Handle after Load when the form starts maximized; once the
    ' licence check has closed the form in Load, that read throws on the disposed form.
    Protected Overrides Sub SetVisibleCore(value As Boolean)
        ' Any other exception, or one raised while the form is not yet disposed, still propagates.
        Try
            MyBase.SetVisibleCore(value)
        Catch ex As ObjectDisposedException When IsDisposed
        End Try
    End Sub

    ''' <summary>
    ''' The licence type is held as a string and compared with 3 by implicit conversion; type 3
    ''' skips the date check and counts as valid, and every other type is decided by
    ''' ComprobarFechas.
    ''' </summary>
    Private Function IsLicenseValid() As Boolean
        Dim tlic As String = _licenseChecker.ObtenerTipoLic()
        Dim validaLic As Boolean = True
        If tlic <> 3 Then
            validaLic = _licenseChecker.ComprobarFechas(tlic)
        End If
        Return validaLic
    End Function


#Region "TECLADO ASINCRONO TACTIL"


    Private Sub SetFocusedTextBox(sender As Object, e As EventArgs) Handles _
                txt_ss.GotFocus, txt_apellido.GotFocus, txt_cuenta.GotFocus, txt_banco.GotFocus, txt_observaciones.GotFocus, _
                txt_mail.GotFocus, txt_movil.GotFocus, txt_telefono.GotFocus, txt_direccion.GotFocus, txt_poblacion.GotFocus, _
                txt_cp.GotFocus, txt_provincia.GotFocus, txt_nif.GotFocus, txt_nombre.GotFocus

        ' Remembered so that keyboard buttons, which take the focus when clicked, still know which
        ' box to write to.
        Me._activeTextBox = DirectCast(sender, TextBox)

        sender.BackColor = _colorizer.ObtenerColor_Foco

        ' Puts the caret at the end, where EscribirTeclado appends characters.
        Me._activeTextBox.SelectionStart = Me._activeTextBox.Text.Length
    End Sub

    Private Sub ApplyTextBoxColor(sender As Object, e As EventArgs) Handles _
                txt_ss.LostFocus, txt_apellido.LostFocus, txt_cuenta.LostFocus, txt_banco.LostFocus, txt_observaciones.LostFocus, _
                txt_mail.LostFocus, txt_movil.LostFocus, txt_telefono.LostFocus, txt_direccion.LostFocus, txt_poblacion.LostFocus, _
                txt_cp.LostFocus, txt_provincia.LostFocus, txt_nif.LostFocus, txt_nombre.LostFocus

        ' Restores the normal text box colour when the box loses focus.
        sender.BackColor = _colorizer.ObtenercolorTextBox

    End Sub

    '/--Evento clic en boton teclado 
    Private Sub OnKeyboardButtonClick(sender As Object, e As EventArgs) Handles _
                bt_8.Click, bt_9.Click, bt_6.Click, bt_5.Click, bt_4.Click, bt_1.Click, bt_2.Click, bt_3.Click, bt_7.Click, bt_0.Click, _
                bt_ce.Click, _
                Button10.Click, Button9.Click, Button11.Click, Button13.Click, _
                Button14.Click, Button15.Click, Button16.Click, Button17.Click, _
                Button24.Click, Button25.Click, Button26.Click, Button27.Click, Button28.Click, Button33.Click, Button5.Click, Button32.Click, _
                Button2.Click, Button6.Click, Button7.Click, Button8.Click, Button12.Click, Button18.Click, Button19.Click, Button20.Click, _
                Button21.Click, Button22.Click, Button23.Click, Button29.Click, Button30.Click, Button31.Click, Button34.Click, Button35.Click, Button36.Click

        EscribirTeclado(sender)
    End Sub

    ''' <summary>
    ''' Tags one character long type that character; longer tags are commands. For example, Tag "7"
    ''' gives Asc 55, and Chr(55) appends "7".
    ''' </summary>
    Public Sub EscribirTeclado(tecla As Object)
        Dim letra As Integer
        If Me._activeTextBox IsNot Nothing Then
            ' When the whole text is selected, the box is emptied first, so the next key replaces
            ' the selection; for an empty box, both lengths are 0 and nothing changes.
            If Me._activeTextBox.SelectionLength = Me._activeTextBox.Text.Length Then : Me._activeTextBox.Text = "" : End If
            Me._activeTextBox.SelectionStart = Me._activeTextBox.Text.Length
            Dim boton = DirectCast(tecla, Button)
            ' Any tag longer than one character other than "bck" or "br_esp" takes the clearing
            ' branch.
            If Len(boton.Tag) > 1 Then
                ' Tag "bck" maps to backspace code 8 and Tag "br_esp" to space code 32.
                If boton.Tag = "bck" Then
                    letra = 8
                Else
                    If boton.Tag = "br_esp" Then
                        letra = 32
                    Else
                        ' Tag "CE" empties the box; code 13 then types nothing.
                        letra = 13
                        If Me._activeTextBox.ReadOnly = False Then Me._activeTextBox.Text = ""
                    End If
                End If
            Else
                ' The Tag is converted to its first character, and Asc gives the code that is
                ' later turned back into text with Chr.
                Dim car As Char = boton.Tag
                letra = Asc(car)
            End If
            ' Errors raised while editing the text are ignored until the handling is reset below.
            On Error Resume Next
            ' Read-only boxes are never edited, and code 13 types nothing in the branches below.
            If Me._activeTextBox.ReadOnly = False Then
                'Control codigo error BackSpace.
                If letra = 8 And Len(Me._activeTextBox.Text) > 0 Then
                    ' Removes the last character regardless of caret position, e.g. "ABC" becomes
                    ' "AB".
                    Me._activeTextBox.Text = Me._activeTextBox.Text.Substring(0, Len(Me._activeTextBox.Text) - 1)
                Else
                    If letra <> 8 And letra <> 13 Then
                        Me._activeTextBox.Text = Me._activeTextBox.Text & Chr(letra)
                    End If
                End If
            End If
            On Error GoTo 0
        End If
    End Sub

    ''' <summary>
    ''' Clearing the shared reference lets the next Instance call build a fresh form instead of
    ''' activating a closed one.
    ''' </summary>
    Private Sub ClearInstanceOnClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        _instance = Nothing
    End Sub


#End Region

#Region "DISCO Y PROCESADOR"

    ''' <summary>
    ''' Arguments are used only when a new form is created; if one already exists, they are ignored
    ''' and that form is just brought to the front.
    ''' </summary>
    Public Shared ReadOnly Property Instance(conexion As OleDb.OleDbConnection, disco As String, proc As String, idiomaTrad As String) As frmPrincipal
        Get
            If _instance Is Nothing Then
                _instance = New frmPrincipal(conexion, disco, proc, idiomaTrad)
            Else
                _instance.Activate()
            End If
            Return _instance
        End Get
    End Property

    Public Sub lanzarPrincipal()
        Me.AbroConexionInformes()
        _colorizer.ColorearFormulario(Me)

        _redimensionador = New UtilidadesNet.RedimensionarNet
        ' The form is then scaled from its current size to the pair held in _originalWidth and
        ' _originalHeight, and those fields are reset to the resulting size so later rescales
        ' start from it.
        _redimensionador.ObtenerDimensiones(_originalWidth, _originalHeight)
        _redimensionador.CambiarTamaño(Me, Me.Width, Me.Height, _originalWidth, _originalHeight, True)
        _originalWidth = Me.Width
        _originalHeight = Me.Height

        _translator = New UtilidadesNet.IdiomasNet

        ApplyTranslation()

        ' Colours are read after ColorearFormulario has applied them to the form.
        Me._fontColor = _colorizer.Obtenercolorletra

        Me.color_padre = _colorizer.ObtenercolorHijo
        Me.color_resalto = _colorizer.ObtenerColor_Resalto
        Me.color_boton = _colorizer.ObtenercolorFondoBoton
        Me.color_marcoboton = _colorizer.ObtenerColor_MarcoBoton
        Me.color_hijo = _colorizer.ObtenercolorHijo
        Me.color_letra = _colorizer.Obtenercolorletra
        Me.color_cajatexto = _colorizer.ObtenercolorTextBox
        Me.color_foco = _colorizer.ObtenerColor_Foco
        Me.color_barra = _colorizer.ObtenerColor_Barras

        ' These run last, after the palette fields are filled.
        PantallaInicial()
        deshabilitardatos()
    End Sub

    Private Sub ApplyTranslation()
        ' Forms with origin "ES" are left as designed; any other origin is translated using the
        ' current database connection.
        If _avisoOrigen <> "ES" Then
            _translator = New UtilidadesNet.IdiomasNet
            _translator.TraducirFormulario(Me._conexionOleDb, Me)
        End If
    End Sub

    ''' <summary>
    ''' Builds the Jet connection string for bases\Datos.mdb under the startup folder; the
    ''' connection is created but not opened here.
    ''' </summary>
    Public Sub AbroConexionInformes()
        Dim Str As String
        Str = "Provider=Microsoft.Jet.Oledb.4.0;Data Source=" & Application.StartupPath & "\bases\Datos.mdb"
        _reportConnection = New OleDb.OleDbConnection(Str)
    End Sub

    Private Sub SelectDatabaseFile()

        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.Title = " ABRIR BASE DE DATOS "
        openFileDialog1.InitialDirectory = Application.StartupPath + "\bases"
        openFileDialog1.Filter = " Archivos MDB (.mdb) | *.mdb"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True
        Dim Str2 As String
        ' Cancelling the dialog leaves the current connection as it is.
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                Dim archivo As String = openFileDialog1.FileName
                If archivo.Length > 0 Then
                    Str2 = "Provider=Microsoft.Jet.Oledb.4.0;Data Source=" & archivo
                    'Instanciamos la conexion 
                    Dim conexionNueva As New OleDb.OleDbConnection(Str2)
                    ' If Open fails, the message below is shown and the previous connection stays.
                    conexionNueva.Open()
                    ' The working connection is replaced only after the new file has opened.
                    _conexionOleDb = conexionNueva
                End If
            Catch ex As Exception
                MessageBox.Show("Error: No se ha podido abrir la Base de Datos. " & ex.Message)
            End Try
        Else
        End If
    End Sub

    ''' <summary>
    ''' Takes the file name up to its first dot and upper-cases it; "C:\app\bases\Datos.mdb" gives
    ''' "DATOS", and "a.b.mdb" gives "A".
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim nombre As String = ""
        nombre = Split(System.IO.Path.GetFileName(_conexionOleDb.DataSource), ".")(0)
        Return UCase(nombre)
    End Function

    ''' <summary>
    ''' Reads the first row of t_pue_av from a fixed database path; both outputs stay "" when the
    ''' table has no rows, and errors from Open or the query reach the caller.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""
        Dim CadenaConexion As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=d:\MiBaseAccess.mdb"
        Dim Conx As OleDb.OleDbConnection = New OleDb.OleDbConnection(CadenaConexion)
        Conx.Open()
        Dim _conev As ConexionNet = New ConexionNet(Conx)
        Dim dr As DataTableReader = _conev.ConsultaBD_DataTableReader("select * from t_pue_av")
        If dr.Read() Then
            disco = dr("pue_av_camo")
            procesador = dr("pue_av_pro")
        End If
        Conx.Close()

    End Sub

#End Region


#Region "Instruccion Menu Principal "

    ''' <summary>
    ''' Records the current size as the starting point for the next rescale.
    ''' </summary>
    Private Sub RememberSize(sender As Object, e As EventArgs)
        _originalWidth = Me.Width
        _originalHeight = Me.Height
    End Sub

    ''' <summary>
    ''' Snaps the form back to its last size, then scales from that size to the new one. For
    ''' example, dragging from 800x600 to 1000x750 resets the form to 800x600 and scales it from
    ''' 800x600 to 1000x750; the result becomes the new baseline.
    ''' </summary>
    Private Sub OnResizeForm(sender As Object, e As EventArgs)
        Dim tamx As Double = Me.Width
        Dim tamy As Double = Me.Height
        Me.Width = _originalWidth
        Me.Height = _originalHeight
        _redimensionador.CambiarTamaño(Me, _originalWidth, _originalHeight, tamx, tamy, True)
        _originalWidth = Me.Width
        _originalHeight = Me.Height
    End Sub

    Private Sub OnNoOpEvent(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' One-shot timer: it disables itself on its first tick.
    ''' </summary>
    Private Sub StopLanguageTimer(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        tmrIdiomas.Enabled = False
    End Sub


#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer components are released only on explicit disposal, while the base form is
            ' disposed in every case through Finally.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

End Namespace
