Imports System.Reflection

Public Class FotoColorTests
    ''' <summary>The file dialog's answer: the file name typed into its name box.</summary>
    Friend Shared Function Elegir(archivo As String) As Action(Of Form)
        Return Sub(f)
                   ' Takes the first ComboBox in the dialog whose text is empty as the name box
                   ' and types the path into it; if there is none, the dialog is left as it is.
                   ' The function is Friend so that PantallaTests can reuse it.
                   Dim nombre As ComboBox = Pantalla.Controles(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.Text = "")
                   If nombre IsNot Nothing Then nombre.Text = archivo
               End Sub
    End Function

    ''' <summary>The colour dialog's answer: the colour chosen in it.</summary>
    Private Shared Function Elegir(color As Color) As Action(Of Form)
        ' Reads the non-public instance field "owner" from the dialog window's type and sets Color
        ' on the ColorDialog it holds; if that field is not found, GetField returns Nothing and
        ' the call throws.
        Return Sub(f) DirectCast(f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), ColorDialog).Color = color
    End Function

    ''' <summary>
    ''' Writes an 8x8 PNG to the temp folder, padded with trailing zero bytes up to the requested
    ''' size, so the file length is exact; for example, Imagen(75001) gives a 75001-byte file.
    ''' Imagen(0) keeps the PNG's own size, and the GUID keeps file names from clashing between
    ''' runs.
    ''' </summary>
    Private Shared Function Imagen(bytes As Integer) As String
        Dim ruta As String = IO.Path.Combine(IO.Path.GetTempPath(), "foto" & bytes & "-" & Guid.NewGuid().ToString("N") & ".png")
        Using bmp As New Bitmap(8, 8), datos As New IO.MemoryStream()
            bmp.Save(datos, Imaging.ImageFormat.Png)
            Dim contenido As Byte() = datos.ToArray()
            Array.Resize(contenido, Math.Max(bytes, contenido.Length))
            IO.File.WriteAllBytes(ruta, contenido)
        End Using
        Return ruta
    End Function

    <Fact>
    Public Sub LaFotoSeCopiaAImagenesYSeMuestraAlElegirAlEmpleado()
        Dim foto As String = Imagen(0)
        ' The picture is expected to be copied into the Imagenes folder beside the executable,
        ' keeping the same file name.
        Dim copia As String = IO.Path.Combine(Application.StartupPath, "Imagenes", IO.Path.GetFileName(foto))
        Using p As New Pantalla()
            p.EmpezarNuevo()
            p.Form.txt_nombre.Text = "Ana"
            p.AlAbrir = Elegir(foto)
            ' The "Open" answer confirms the file dialog after Elegir has typed the path into it.
            p.Pulsar(p.Form.pic_foto, "Open")
            Assert.NotNull(p.Form.pic_foto.Image)
            p.Pulsar(p.Form.bt_aceptar)
            Assert.True(IO.File.Exists(copia))
            ' Only the file name, not the full path, is stored in ImagenPeq.
            Assert.Equal(IO.Path.GetFileName(foto), p.Valor("select ImagenPeq from Empleados where IDEmpleado = 2"))
            p.Form.limpiarcajas()
            p.Pulsar(p.BotonEmpleado(2))
            Assert.NotNull(p.Form.pic_foto.Image)
            p.Pulsar(p.BotonEmpleado(1))
            Assert.Null(p.Form.pic_foto.Image)
            ' An employee with no picture leaves Image as Nothing and Tag as an empty string.
            Assert.Equal("", p.Form.pic_foto.Tag)
        End Using
        ' Removes both the temp file and the copy so that neither folder fills up across runs.
        IO.File.Delete(copia)
        IO.File.Delete(foto)
    End Sub

    <Fact>
    Public Sub LaFotoAdmiteHasta75000Bytes()
        ' The limit is inclusive: a 75000-byte file is accepted, and a file one byte larger is
        ' refused.
        Dim justa As String = Imagen(75000), grande As String = Imagen(75001)
        Using p As New Pantalla()
            ' habilitardatos unlocks the picture box without starting a new record.
            p.Form.habilitardatos()
            p.AlAbrir = Elegir(justa)
            p.Pulsar(p.Form.pic_foto, "Open")
            Assert.Equal(justa, p.Form.pic_foto.Tag)
            Dim antes As Image = p.Form.pic_foto.Image
            p.AlAbrir = Elegir(grande)
            ' "Open" answers the file dialog and "OK" answers the size warning that follows it.
            p.Pulsar(p.Form.pic_foto, "Open", "OK")
            Assert.Equal("La imagen supera los 50K" & vbCrLf & "Seleccione de nuevo", p.Avisos.Last)
            ' A refused file leaves both the previous Tag and the very same Image object in place.
            Assert.Equal(justa, p.Form.pic_foto.Tag)
            Assert.Same(antes, p.Form.pic_foto.Image)
        End Using
        IO.File.Delete(justa)
        IO.File.Delete(grande)
    End Sub

    <Fact>
    Public Sub ElColorElegidoSeGuardaYSeMuestra()
        ' An opaque colour that matches no named colour, so a stored value cannot match by
        ' accident.
        Dim verde As Color = Color.FromArgb(255, 30, 160, 60)
        Using p As New Pantalla()
            p.EmpezarNuevo()
            p.Form.txt_nombre.Text = "Ana"
            p.AlAbrir = Elegir(verde)
            p.Pulsar(p.Form.bt_color_empleado, "OK")
            p.Pulsar(p.Form.bt_aceptar)
            ' The colour is stored as the decimal text of its ToArgb value.
            Assert.Equal(CStr(verde.ToArgb), p.Valor("select ColorEmpleado from Empleados where IDEmpleado = 2"))
            ' Moving to employee 1 and back makes the colour come from the base instead of from
            ' the button's current state.
            p.Pulsar(p.BotonEmpleado(1))
            p.Pulsar(p.BotonEmpleado(2))
            Assert.Equal(verde.ToArgb, p.Form.bt_color_empleado.BackColor.ToArgb)
            Assert.Equal(verde.ToArgb, p.BotonEmpleado(2).BackColor.ToArgb)
            p.EmpezarNuevo()
            p.Pulsar(p.Form.bt_aceptar)
            ' A new record saved without choosing a colour stores white.
            Assert.Equal(CStr(Color.White.ToArgb), p.Valor("select ColorEmpleado from Empleados where IDEmpleado = 3"))
        End Using
    End Sub
End Class
