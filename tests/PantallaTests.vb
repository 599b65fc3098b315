Imports System.Reflection
Imports Mono.Data.Sqlite
Imports Empleados

Public Class PantallaTests
    <Fact>
    Public Sub SalirCierraLaPantalla()
        Using p As New Pantalla()
            ' Salir closes the form and disposes it.
            p.Pulsar(p.Form.bt_salir)
            Assert.True(p.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub SoloHayUnaPantallaAbiertaALaVez()
        Using p As New Pantalla()
            ' Instance returns the form that is already open instead of building another one;
            ' after Close, it builds a new one.
            Assert.Same(p.Form, frmPrincipal.Instance(p.Conexion, "", "", "ES"))
            p.Form.Close()
            Dim nueva As frmPrincipal = frmPrincipal.Instance(p.Conexion, "", "", "ES")
            Assert.NotSame(p.Form, nueva)
            ' The new form is separate from the one the Pantalla was built with, so it is disposed
            ' here.
            nueva.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub OtroIdiomaTraduceLosTextosQueTienenTraduccion()
        Const TRADUCCION As String = "INSERT INTO Traducciones VALUES ('Nombre', 'Name');"
        ' With language "EN", a label that has a row in Traducciones is shown translated, and a
        ' label without one, such as Dirección, keeps its Spanish text.
        Using p As New Pantalla(mostrar:=False, idioma:="EN", sql:=TRADUCCION)
            Assert.Equal("Name", p.Form.lb_nombre.Text)
            Assert.Equal("Dirección", p.Form.lb_direccion.Text)
        End Using
        ' With "ES", no translation is applied even though the row exists.
        Using p As New Pantalla(mostrar:=False, idioma:="ES", sql:=TRADUCCION)
            Assert.Equal("Nombre", p.Form.lb_nombre.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LanzarPrincipalColoreaYAjustaLaPantallaAlTamanoDeTrabajo()
        Using p As New Pantalla(mostrar:=False)
            Dim colores As New UtilidadesNet.ColorearNet
            ' The panel, text-box and focus colours are taken from UtilidadesNet.ColorearNet.
            Assert.Equal(colores.ObtenercolorHijo, p.Form.PanelFondo.BackColor)
            Assert.Equal(colores.ObtenercolorTextBox, p.Form.color_cajatexto)
            Assert.Equal(colores.ObtenerColor_Foco, p.Form.color_foco)
            ' A form built only through the constructor keeps its design-time sizes, which gives
            ' the base for the expected scaling.
            Using sinLanzar As New frmPrincipal(p.Conexion, "", "", "ES")
                Dim ancho As Double = Screen.PrimaryScreen.WorkingArea.Width
                ' PanelFondo is scaled by the working area's width divided by the form's width,
                ' with one pixel of leeway for rounding; for example, a panel 800 wide in a form
                ' 1000 wide on a 1920-wide working area should come out at 1536.
                Assert.InRange(p.Form.PanelFondo.Width, sinLanzar.PanelFondo.Width * ancho / sinLanzar.Width - 1, sinLanzar.PanelFondo.Width * ancho / sinLanzar.Width + 1)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NombreDeLaBaseYConexionDeInformes()
        Using p As New Pantalla(mostrar:=False)
            Assert.Equal("DATOS", p.Form.obtenerNombreBD())
            ' _reportConnection is private, so it is read through Campo; it points to
            ' bases\Datos.mdb beside the executable.
            Dim informes As OleDb.OleDbConnection = p.Campo("_reportConnection")
            Assert.Equal(IO.Path.Combine(Application.StartupPath, "bases", "Datos.mdb"), informes.DataSource)

            ' A file that is not a database is refused with a message, and the open base stays.
            Dim rota As String = IO.Path.Combine(p.Carpeta, "Rota.mdb")
            IO.File.WriteAllText(rota, "no es una base de datos")
            p.AlAbrir = FotoColorTests.Elegir(rota)
            ' SelectDatabaseFile is private and is invoked by reflection; "Open" answers the file
            ' dialog and "OK" answers the error message.
            p.Responder(Sub() GetType(frmPrincipal).GetMethod("SelectDatabaseFile", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(p.Form, Nothing), "Open", "OK")
            Assert.StartsWith("Error: No se ha podido abrir la Base de Datos. ", p.Avisos.Last)
            Assert.Equal("DATOS", p.Form.obtenerNombreBD())
        End Using
    End Sub

    <Fact>
    Public Sub DiscoYProcesadorSeLeenDeTPueAv()
        ' The current directory belongs to the whole process, so it is saved here and restored in
        ' the Finally block even when an assertion fails.
        Dim anterior As String = Environment.CurrentDirectory
        Using p As New Pantalla(mostrar:=False)
            Environment.CurrentDirectory = p.Carpeta
            Try
                IO.Directory.CreateDirectory("d:")
                ' Creates the t_pue_av table at the relative path d:/MiBaseAccess.mdb, the place
                ' ObtenerDisco_Procesador reads from.
                Using db As New SqliteConnection("Data Source=d:/MiBaseAccess.mdb"), cmd As New SqliteCommand("CREATE TABLE t_pue_av (pue_av_camo TEXT, pue_av_pro TEXT)", db)
                    db.Open()
                    cmd.ExecuteNonQuery()
                End Using
                Dim disco As String = Nothing, procesador As String = Nothing
                p.Form.ObtenerDisco_Procesador(disco, procesador)
                ' With the table empty, both the disk and the processor values come back as empty
                ' strings.
                Assert.Equal({"", ""}, {disco, procesador})

                Using db As New SqliteConnection("Data Source=d:/MiBaseAccess.mdb"), cmd As New SqliteCommand("INSERT INTO t_pue_av VALUES ('WD-123', 'BFEBFBFF000906EA')", db)
                    db.Open()
                    cmd.ExecuteNonQuery()
                End Using
                p.Form.ObtenerDisco_Procesador(disco, procesador)
                ' With one row present, its pue_av_camo and pue_av_pro columns come back as the
                ' disk and the processor.
                Assert.Equal({"WD-123", "BFEBFBFF000906EA"}, {disco, procesador})
            Finally
                Environment.CurrentDirectory = anterior
            End Try
        End Using
    End Sub
End Class
