-- ArticulosYDatos.sql: the 9 catalogue tables, shared by both databases.
-- The build runs this file into ArticulosYDatos.mdb (catalogue export file) and, followed by
-- Ventas.sql, into Ventas.mdb. Both are SQLite files opened through stubs/OleDb.
-- Types are the SQLite declared types that Mono.Data.Sqlite maps to the Jet field types:
-- TEXT(n) Text, TINYINT Byte, SMALLINT Integer, INT Long, REAL Single, DOUBLE Double,
-- CURRENCY Currency, DATETIME Date/Time, YESNO Yes/No, BLOB OLE Object.
-- Text compares without regard to case (COLLATE NOCASE), as in Jet. Columns that
-- ActualizarBasedeDatosSQL adds later (Articulos.Utilidades2 ...) are not here.

CREATE TABLE Articulos (
    CodBarras TEXT(13) COLLATE NOCASE PRIMARY KEY,
    CodSeccion SMALLINT,
    CodRubro SMALLINT,
    CodMarca SMALLINT,
    Descripcion TEXT(255) COLLATE NOCASE,
    CodUnidad SMALLINT,
    CodEnvase SMALLINT,
    Stock DOUBLE,
    StockMinimo DOUBLE,
    StockPedido DOUBLE,
    FechaPedido DATETIME,
    Costo CURRENCY,
    CantidadXUnidad TEXT(60) COLLATE NOCASE,
    Utilidades DOUBLE,
    PrecioFactura CURRENCY,
    IVA REAL,
    CodProveedor SMALLINT,
    ArticuloActivo YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Imagen BLOB,
    Observaciones TEXT(255) COLLATE NOCASE
);

CREATE TABLE Secciones (
    Codigo SMALLINT PRIMARY KEY,
    Seccion TEXT(30) COLLATE NOCASE,
    Observaciones TEXT(50) COLLATE NOCASE
);

CREATE TABLE Rubros (
    Codigo SMALLINT PRIMARY KEY,
    Rubro TEXT(60) COLLATE NOCASE,
    Observaciones TEXT(50) COLLATE NOCASE
);

CREATE TABLE Marcas (
    Codigo SMALLINT PRIMARY KEY,
    Marca TEXT(60) COLLATE NOCASE,
    Observaciones TEXT(50) COLLATE NOCASE
);

CREATE TABLE Envases (
    Codigo SMALLINT PRIMARY KEY,
    Envase TEXT(30) COLLATE NOCASE,
    Observaciones TEXT(50) COLLATE NOCASE
);

CREATE TABLE Unidades (
    Codigo SMALLINT PRIMARY KEY,
    Unidad TEXT(30) COLLATE NOCASE,
    Observaciones TEXT(50) COLLATE NOCASE
);

CREATE TABLE Proveedores (
    Codigo SMALLINT PRIMARY KEY,
    Denominacion TEXT(30) COLLATE NOCASE,
    NombreContacto TEXT(50) COLLATE NOCASE,
    Domicilio TEXT(50) COLLATE NOCASE,
    Localidad TEXT(50) COLLATE NOCASE,
    Provincia TEXT(50) COLLATE NOCASE,
    Telefono TEXT(30) COLLATE NOCASE,
    CondIVA SMALLINT,
    NroDeCUIT TEXT(30) COLLATE NOCASE,
    CodRubroProvisto SMALLINT,
    Saldo CURRENCY,
    FechaSaldo DATETIME,
    Email TEXT(50) COLLATE NOCASE,
    Observaciones TEXT(50) COLLATE NOCASE
);

CREATE TABLE Promociones (
    CodProducto TEXT(13) COLLATE NOCASE,
    Descripcion TEXT(100) COLLATE NOCASE,
    Precio CURRENCY,
    Descuento REAL,
    [Fecha Desde] DATETIME,
    [Fecha Hasta] DATETIME
);

CREATE TABLE Combos (
    CodProducto TEXT(13) COLLATE NOCASE,
    Descripcion TEXT(100) COLLATE NOCASE,
    CantProd REAL,
    PrecioProd CURRENCY,
    CodProdAd TEXT(13) COLLATE NOCASE,
    DescProdAd TEXT(100) COLLATE NOCASE,
    CantProdAd REAL,
    PrecioProdAd CURRENCY,
    [Precio Total] REAL,
    [Fecha Desde] DATETIME,
    [Fecha Hasta] DATETIME
);
