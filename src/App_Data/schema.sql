-- Tables of the beldaria database (SQL Server, T-SQL). Run once on an empty database; the SQL Server
-- stand-in (stubs/sqlserver) runs it when it creates a new database file.

CREATE TABLE [clientes] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [nombre] NVARCHAR(255) NULL
);

CREATE TABLE [eventos] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [nombre] NVARCHAR(255) NULL,
    [imagen] NVARCHAR(255) NULL,
    [sede] NVARCHAR(255) NULL,
    [bloqueada] BIT NOT NULL DEFAULT 0,
    [direccion] NVARCHAR(255) NULL,
    [poblacion] NVARCHAR(255) NULL,
    [provincia] NVARCHAR(255) NULL,
    [cp] NVARCHAR(8) NULL,
    [web] NVARCHAR(255) NULL,
    [fInicio] DATETIME NULL,
    [fFin] DATETIME NULL,
    [hInicio] DATETIME NULL,
    [hFin] DATETIME NULL,
    [cliente] INT NULL,
    [notas] NVARCHAR(MAX) NULL,
    [finalizado] BIT NOT NULL DEFAULT 0,
    [coordinador] BIT NOT NULL DEFAULT 0,
    [acciones] NVARCHAR(MAX) NULL,
    [contacto] NVARCHAR(255) NULL,
    [email] NVARCHAR(255) NULL
);

CREATE TABLE [tipos] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [tipo] NVARCHAR(255) NULL,
    [color] NVARCHAR(50) NULL,
    [permisos] INT NULL
);

CREATE TABLE [cuotas] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [cuota] NVARCHAR(255) NULL,
    [importe] MONEY NULL,
    [tipo] INT NULL,
    [evento] INT NULL
);

CREATE TABLE [usuarios] (
    [Id] NVARCHAR(12) NOT NULL PRIMARY KEY,
    [clave] NVARCHAR(50) NULL,
    [email] NVARCHAR(255) NULL,
    [nombre] NVARCHAR(255) NULL,
    [apellidos] NVARCHAR(255) NULL,
    [direccion] NVARCHAR(255) NULL,
    [poblacion] NVARCHAR(255) NULL,
    [cp] NVARCHAR(8) NULL,
    [provincia] NVARCHAR(255) NULL,
    [telefono] NVARCHAR(50) NULL,
    [movil] NVARCHAR(50) NULL,
    [area] NVARCHAR(255) NULL,
    [notas] NVARCHAR(MAX) NULL,
    [tipo] INT NULL
);

CREATE TABLE [inscritos] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [nif] NVARCHAR(12) NULL,
    [tratamiento] NVARCHAR(50) NULL,
    [nombre] NVARCHAR(255) NULL,
    [apellidos] NVARCHAR(255) NULL,
    [direccion] NVARCHAR(255) NULL,
    [poblacion] NVARCHAR(255) NULL,
    [cp] NVARCHAR(8) NULL,
    [provincia] NVARCHAR(255) NULL,
    [telefono] NVARCHAR(50) NULL,
    [movil] NVARCHAR(50) NULL,
    [mail] NVARCHAR(255) NULL,
    [tipo_usu] INT NULL,
    [cuota] INT NULL,
    [pagado] BIT NOT NULL DEFAULT 0,
    [justificante] NVARCHAR(255) NULL,
    [evento] INT NULL,
    [notas] NVARCHAR(MAX) NULL,
    [total] MONEY NULL,
    [iviaje] MONEY NULL,
    [empresa] NVARCHAR(255) NULL,
    [Edireccion] NVARCHAR(255) NULL,
    [Epoblacion] NVARCHAR(255) NULL,
    [Eprovincia] NVARCHAR(255) NULL,
    [Ecp] NVARCHAR(8) NULL,
    [cargo] NVARCHAR(255) NULL,
    [contactado] BIT NOT NULL DEFAULT 0,
    [confirmado] BIT NOT NULL DEFAULT 0
);

CREATE TABLE [hoteles] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [hotel] NVARCHAR(255) NULL,
    [contacto] NVARCHAR(255) NULL,
    [cargo] NVARCHAR(255) NULL,
    [direccion] NVARCHAR(255) NULL,
    [poblacion] NVARCHAR(255) NULL,
    [cp] NVARCHAR(8) NULL,
    [provincia] NVARCHAR(255) NULL,
    [telefono] NVARCHAR(50) NULL,
    [telefono2] NVARCHAR(50) NULL,
    [web] NVARCHAR(255) NULL,
    [email] NVARCHAR(255) NULL,
    [estrellas] INT NULL,
    [notas] NVARCHAR(MAX) NULL
);

CREATE TABLE [habitaciones] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [tipo] NVARCHAR(255) NULL,
    [hotel] INT NULL,
    [capacidad] INT NULL,
    [evento] INT NULL,
    [Precio] MONEY NULL,
    [notas] NVARCHAR(MAX) NULL
);

CREATE TABLE [alojamiento] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [inscrito] INT NULL,
    [habitacion] INT NULL,
    [llegada] DATETIME NULL,
    [salida] DATETIME NULL,
    [invitado] BIT NOT NULL DEFAULT 0,
    [total] MONEY NULL,
    [notas] NVARCHAR(MAX) NULL,
    [evento] INT NULL,
    [pagado] BIT NOT NULL DEFAULT 0
);

CREATE TABLE [servicios] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [servicio] NVARCHAR(255) NULL,
    [evento] INT NULL,
    [contratado] BIT NOT NULL DEFAULT 0,
    [venta] MONEY NULL,
    [coste] MONEY NULL
);

CREATE TABLE [viajes] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [inscrito] INT NULL,
    [solicita] BIT NOT NULL DEFAULT 0,
    [escoje] BIT NOT NULL DEFAULT 0,
    [aavv] BIT NOT NULL DEFAULT 0,
    [enviado] BIT NOT NULL DEFAULT 0,
    [emitidos] BIT NOT NULL DEFAULT 0,
    [enviados] BIT NOT NULL DEFAULT 0,
    [precio] MONEY NULL,
    [peajes] MONEY NULL,
    [kilometros] INT NULL,
    [costek] MONEY NULL,
    [total] MONEY NULL,
    [evento] INT NULL,
    [notas] NVARCHAR(MAX) NULL
);

CREATE TABLE [trallectos] (
    [Id] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [inscrito] INT NULL,
    [origen] NVARCHAR(255) NULL,
    [destino] NVARCHAR(255) NULL,
    [salida] DATETIME NULL,
    [hsalida] DATETIME NULL,
    [llegada] DATETIME NULL,
    [hllegada] DATETIME NULL,
    [transporte] NVARCHAR(255) NULL,
    [localizador] NVARCHAR(255) NULL,
    [evento] INT NULL
);
