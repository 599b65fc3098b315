Imports System.Reflection
Imports Mono.Data.Sqlite
Imports Empleados

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens the screen as the start does, on a database of the test's own.</summary>
Public Class Pantalla
    Implements IDisposable

    Public ReadOnly Carpeta As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "empleados-" & Guid.NewGuid().ToString("N"))).FullName
    Public ReadOnly Ruta As String = IO.Path.Combine(Carpeta, "Datos.mdb")
    Public ReadOnly Conexion As OleDb.OleDbConnection
    Public ReadOnly Form As frmPrincipal
    ''' <summary>The text of each notice or message box that the test answered.</summary>
    Public ReadOnly Avisos As New List(Of String)

    ''' <param name="mostrar">Shows the screen with the licence check of its Load left behind.</param>
    Public Sub New(Optional mostrar As Boolean = True, Optional idioma As String = "ES", Optional sql As String = "")
        Using db As New SqliteConnection("Data Source=" & Ruta)
            db.Open()
            Using cmd As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Datos.sql")) & sql, db)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Conexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ruta.Replace("/", "\"))
        Conexion.Open()
        Form = frmPrincipal.Instance(Conexion, "", "", idioma)
        Form.lanzarPrincipal()
        If mostrar Then
            Dim licencia As MethodInfo = GetType(frmPrincipal).GetMethod("CheckLicenseOnLoad", BindingFlags.Instance Or BindingFlags.NonPublic)
            RemoveHandler Form.Load, DirectCast([Delegate].CreateDelegate(GetType(EventHandler), Form, licencia), EventHandler)
            Form.Show()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>One value of the employee table.</summary>
    Public Function Valor(sql As String) As Object
        Using db As New SqliteConnection("Data Source=" & Ruta), cmd As New SqliteCommand(sql, db)
            db.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Function Campo(nombre As String) As Object
        Return GetType(frmPrincipal).GetField(nombre, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Form)
    End Function

    ''' <summary>What CmdNuevoClick does once its licence limit check lets it through.</summary>
    Public Sub EmpezarNuevo()
        Form.limpiarcajas()
        Form.habilitardatos()
        Form.bt_aceptar.Visible = True
        Form.bt_cancelar.Visible = True
        Form.bt_aceptar.Location = Form.bt_salir.Location
        GetType(frmPrincipal).GetField("_estadoOperacion", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, "NUEVO")
    End Sub

    ''' <summary>Called with each modal window before it is answered.</summary>
    Public AlAbrir As Action(Of Form)

    ''' <summary>Clicks control, answering each modal window it opens with the first of its buttons named in respuestas.</summary>
    Public Sub Pulsar(control As Control, ParamArray respuestas() As String)
        If TypeOf control Is Button Then
            Responder(AddressOf DirectCast(control, Button).PerformClick, respuestas)
        Else
            Responder(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty}), respuestas)
        End If
    End Sub

    ''' <summary>Runs accion, answering each modal window it opens with the first of its buttons named in respuestas.</summary>
    Public Sub Responder(accion As Action, ParamArray respuestas() As String)
        Dim atendidas As New List(Of Form)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick,
            Sub()
                Dim abierta As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot Form AndAlso f.Modal AndAlso f.Visible AndAlso Not atendidas.Contains(f))
                If abierta Is Nothing Then Return
                atendidas.Add(abierta)
                Avisos.Add(TextoDe(abierta))
                If AlAbrir IsNot Nothing Then AlAbrir(abierta)
                Dim elegido As Button = Botones(abierta).Find(Function(b) respuestas.Contains(b.Text))
                If elegido IsNot Nothing Then elegido.PerformClick() Else abierta.Close()
            End Sub
        reloj.Start()
        accion()
        reloj.Dispose()
        Application.DoEvents()
    End Sub

    Private Shared Function TextoDe(ventana As Form) As String
        Dim mensaje As FieldInfo = ventana.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If mensaje IsNot Nothing Then Return mensaje.GetValue(ventana)
        Return String.Join(" ", Controles(ventana).ConvertAll(Function(c) c.Text))
    End Function

    Public Shared Function Controles(padre As Control) As List(Of Control)
        Dim todos As New List(Of Control)
        For Each c As Control In padre.Controls
            todos.Add(c)
            todos.AddRange(Controles(c))
        Next
        Return todos
    End Function

    Private Shared Function Botones(padre As Control) As List(Of Button)
        Return Controles(padre).OfType(Of Button).ToList()
    End Function

    ''' <summary>The control of the button panel that a click in the middle of boton reaches.</summary>
    Public Function AlPulsarEn(boton As Button) As Control
        Return Form.Panel1.GetChildAtPoint(New Point(boton.Left + boton.Width \ 2, boton.Top + boton.Height \ 2), GetChildAtPointSkip.Invisible)
    End Function

    ''' <summary>The panel's button of the employee with that code.</summary>
    Public Function BotonEmpleado(codigo As Integer) As Button
        Return Botones(Form.PanelTactil_empleados).Find(Function(b) CStr(b.Tag) = CStr(codigo))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then Form.Close()
        If Not Form.IsDisposed Then Form.Dispose()
        GetType(frmPrincipal).GetField("_instance", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, Nothing)
        Conexion.Close()
        IO.Directory.Delete(Carpeta, True)
    End Sub
End Class
