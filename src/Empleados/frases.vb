Namespace Empleados
    ''' <summary>
    ''' The texts and SQL pieces of the employees screen.
    ''' </summary>
    Module frases
        ' The counter reads the employee table itself: deleted employees keep their row, so their
        ' codes are never given again.
        Public Const SELECT_CONTADOR As String = "select max(IDEmpleado) as UltimoCodigo, max(IDEmpleado) as ContadorEmpleados from Empleados"
        Public Const ULTIMO_CODIGO As String = "UltimoCodigo"
        Public Const CONTADOR_EMPLEADOS As String = "ContadorEmpleados"

        Public Const ELIMINAR_REGISTRO As String = "¿Desea eliminar este empleado?"
        Public Const NO_REGISTRO_ELIMINAR As String = "Este empleado no se puede eliminar."
        Public Const Empleados As String = "Empleados"
        Public Const CodEmpNom As String = "Where IDEmpleado="
    End Module
End Namespace
