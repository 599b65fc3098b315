-- The employees screen's database (bases/Datos.mdb), laid by the build when it is missing.

CREATE TABLE Empleados (
    IDEmpleado INTEGER PRIMARY KEY,
    Nombre TEXT,
    Apellido TEXT,
    Nif TEXT,
    Direccion TEXT,
    Cp TEXT,
    Poblacion TEXT,
    Provincia TEXT,
    Email TEXT,
    Telefono TEXT,
    Movil TEXT,
    ImagenPeq TEXT,
    ColorEmpleado TEXT,
    Observaciones TEXT,
    Banco TEXT,
    Cuenta TEXT,
    SS TEXT,
    EsRepartidor TEXT NOT NULL DEFAULT 'False',
    AvisoEntrada TEXT,
    Activo TEXT,
    FOTO TEXT,
    CargaPorEntradaDato TEXT,
    ControlHorario TEXT,
    IDEmpleadoOficial TEXT,
    ControlHorarioActivado INTEGER NOT NULL DEFAULT 1,
    NivelAcceso INTEGER NOT NULL DEFAULT 1,
    Borrado INTEGER NOT NULL DEFAULT 0
);

-- The employee that the screen falls back to, and that can't be deleted.
INSERT INTO Empleados (IDEmpleado, Nombre, Apellido) VALUES (1, 'Encargado', 'Tienda');

-- What the employee's load reads.
CREATE VIEW clientes AS SELECT
    IDEmpleado AS nempleado, ColorEmpleado AS color, ImagenPeq AS imagen, EsRepartidor AS repartidor,
    Nombre AS nombre, Apellido AS apellidos, Direccion AS direccion, Poblacion AS poblacion,
    Provincia AS provincia, Cp AS cp, Nif AS nif, Email AS mail, Telefono AS telefono, Movil AS movil,
    SS AS ss, Observaciones AS observaciones, Banco AS banco, Cuenta AS cuenta,
    ControlHorarioActivado AS controlhorario, NivelAcceso AS nivelacceso,
    Activo AS activo, FOTO AS foto, IDEmpleadoOficial AS idempleadooficial
FROM Empleados;

-- The translation of each text of the screen into the language it is started with.
CREATE TABLE Traducciones (
    Texto TEXT PRIMARY KEY,
    Traduccion TEXT
);
