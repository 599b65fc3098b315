Namespace Empleados
    ''' <summary>
    ''' The settings of Config_BBDD.xml, which ships beside the program.
    ''' </summary>
    Module Config_BBDD
        Public ReadOnly Property FICHAJECARGAPORLASENTRADADATO As XmlNode
            Get
                Dim doc As New XmlDocument
                doc.Load(IO.Path.Combine(Application.StartupPath, "Config_BBDD.xml"))
                Return doc.SelectSingleNode("/Config_BBDD/FICHAJECARGAPORLASENTRADADATO")
            End Get
        End Property
    End Module
End Namespace
