' Stand-ins for the UtilidadesNet library: the database helper, the licence, the form's colours,
' its size and its translation. The licence always refuses.
Imports Mono.Data.Sqlite

Namespace UtilidadesNet

    ''' <summary>Runs the callers' SQL on the connection. campos is the list Col='value',Col='value'.</summary>
    Public Class ConexionNet
        Private ReadOnly _conexion As OleDb.OleDbConnection

        Public Sub New(conexion As OleDb.OleDbConnection)
            _conexion = conexion
        End Sub

        Public Function ConsultaBD_DataTableReader(sql As String) As DataTableReader
            Dim tabla As New DataTable
            Using cmd As New SqliteCommand(sql, _conexion.Sqlite), lector As SqliteDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To lector.FieldCount - 1
                    tabla.Columns.Add(lector.GetName(i), GetType(Object))
                Next
                While lector.Read()
                    Dim valores(lector.FieldCount - 1) As Object
                    lector.GetValues(valores)
                    tabla.Rows.Add(valores)
                End While
            End Using
            Return tabla.CreateDataReader()
        End Function

        Public Sub Insert_BD_Local(tabla As String, campos As String, tablaSecuencia As String, conSecuencia As Boolean, campoSecuencia As String)
            Dim cmd As SqliteCommand = ComandoConCampos(campos)
            Dim columnas As New List(Of String)
            For Each p As SqliteParameter In cmd.Parameters
                columnas.Add(p.SourceColumn)
            Next
            cmd.CommandText = "INSERT INTO " & tabla & " (" & String.Join(",", columnas) & ") VALUES (" &
                String.Join(",", columnas.ConvertAll(Function(c) "@" & c)) & ")"
            cmd.ExecuteNonQuery()
        End Sub

        Public Sub Update_BD_Local(tabla As String, campos As String, tablaSecuencia As String, conSecuencia As Boolean, where As String,
                                   conLog As Boolean, log1 As String, log2 As String, log3 As String, idLog As Integer)
            Dim cmd As SqliteCommand = ComandoConCampos(campos)
            Dim sets As New List(Of String)
            For Each p As SqliteParameter In cmd.Parameters
                sets.Add(p.SourceColumn & "=@" & p.SourceColumn)
            Next
            cmd.CommandText = "UPDATE " & tabla & " SET " & String.Join(",", sets) & " " & where
            cmd.ExecuteNonQuery()
        End Sub

        ' Splits campos at the commas outside quotes; each Col=value becomes a parameter @Col whose
        ' value is the literal without its quotes ('' stands for one quote).
        Private Function ComandoConCampos(campos As String) As SqliteCommand
            Dim cmd As New SqliteCommand(_conexion.Sqlite)
            Dim piezas As New List(Of String)
            Dim inicio As Integer = 0, enComillas As Boolean = False
            For i As Integer = 0 To campos.Length
                If i = campos.Length OrElse (campos(i) = ","c AndAlso Not enComillas) Then
                    piezas.Add(campos.Substring(inicio, i - inicio))
                    inicio = i + 1
                ElseIf campos(i) = "'"c Then
                    enComillas = Not enComillas
                End If
            Next
            For Each pieza As String In piezas
                Dim igual As Integer = pieza.IndexOf("="c)
                Dim columna As String = pieza.Substring(0, igual).Trim()
                Dim valor As String = pieza.Substring(igual + 1).Trim()
                If valor.Length >= 2 AndAlso valor.StartsWith("'") AndAlso valor.EndsWith("'") Then
                    valor = valor.Substring(1, valor.Length - 2).Replace("''", "'")
                End If
                Dim p As SqliteParameter = cmd.Parameters.AddWithValue("@" & columna, valor)
                p.SourceColumn = columna
            Next
            Return cmd
        End Function
    End Class

    ''' <summary>The licence. This stand-in always refuses: no licence type, dates not valid, item limit reached.</summary>
    Public Class Utilidades1Net
        Public Sub New(disco As String, procesador As String)
        End Sub

        Public Function ObtenerTipoLic() As String
            Return "0"
        End Function

        Public Function ComprobarFechas(tipoLic As String) As Boolean
            Return False
        End Function

        Public Function ComprobarLimiteItems(modulo As String) As Boolean
            Return True
        End Function
    End Class

    ''' <summary>Paints a form from one palette.</summary>
    Public Class ColorearNet
        Public Function ObtenercolorHijo() As Color
            Return Color.FromArgb(232, 240, 232)
        End Function

        Public Function ObtenerColor_Resalto() As Color
            Return Color.FromArgb(255, 236, 170)
        End Function

        Public Function ObtenercolorFondoBoton() As Color
            Return Color.NavajoWhite
        End Function

        Public Function ObtenerColor_MarcoBoton() As Color
            Return Color.White
        End Function

        Public Function Obtenercolorletra() As Color
            Return Color.Black
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Color.White
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return Color.LightYellow
        End Function

        Public Function ObtenerColor_Barras() As Color
            Return Color.FromArgb(60, 120, 60)
        End Function

        Public Sub ColorearFormulario(contenedor As Control)
            For Each c As Control In contenedor.Controls
                If TypeOf c Is TextBox Then
                    c.BackColor = ObtenercolorTextBox()
                ElseIf TypeOf c Is Button Then
                    c.BackColor = ObtenercolorFondoBoton()
                    DirectCast(c, Button).FlatAppearance.BorderColor = ObtenerColor_MarcoBoton()
                ElseIf TypeOf c Is Panel Then
                    c.BackColor = ObtenercolorHijo()
                End If
                c.ForeColor = Obtenercolorletra()
                ColorearFormulario(c)
            Next
        End Sub
    End Class

    ''' <summary>The screen's working size, and the scaling of every control of a form from one size to another.</summary>
    Public Class RedimensionarNet
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
        End Sub

        Public Sub CambiarTamaño(formulario As Form, anchoDesde As Double, altoDesde As Double, anchoHasta As Double, altoHasta As Double, conFormulario As Boolean)
            For Each c As Control In formulario.Controls
                c.Scale(New SizeF(CSng(anchoHasta / anchoDesde), CSng(altoHasta / altoDesde)))
            Next
        End Sub
    End Class

    ''' <summary>Replaces each control's text by its translation from the database's Traducciones table.</summary>
    Public Class IdiomasNet
        Public Sub TraducirFormulario(conexion As OleDb.OleDbConnection, contenedor As Control)
            For Each c As Control In contenedor.Controls
                If c.Text <> "" Then
                    Using cmd As New SqliteCommand("SELECT Traduccion FROM Traducciones WHERE Texto = @texto", conexion.Sqlite)
                        cmd.Parameters.AddWithValue("@texto", c.Text)
                        Dim traduccion As Object = cmd.ExecuteScalar()
                        If traduccion IsNot Nothing AndAlso Not IsDBNull(traduccion) Then c.Text = traduccion
                    End Using
                End If
                TraducirFormulario(conexion, c)
            Next
        End Sub
    End Class
End Namespace
