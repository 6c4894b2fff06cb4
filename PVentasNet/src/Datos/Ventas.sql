-- Ventas.sql: the tables of Ventas.mdb besides the catalogue ones (those come from
-- ArticulosYDatos.sql, run first into the same file), and the rows the program relies on.
-- Same type conventions as ArticulosYDatos.sql.

CREATE TABLE TiposDePagos (
    Codigo SMALLINT PRIMARY KEY,
    TiposDePago TEXT(30) COLLATE NOCASE,
    Observaciones TEXT(20) COLLATE NOCASE
);

CREATE TABLE Clientes (
    Codigo SMALLINT PRIMARY KEY,
    Nombre TEXT(50) COLLATE NOCASE,
    Domicilio TEXT(50) COLLATE NOCASE,
    Localidad TEXT(50) COLLATE NOCASE,
    Provincia TEXT(50) COLLATE NOCASE,
    Telefono TEXT(50) COLLATE NOCASE,
    CondicionIVA TINYINT,
    NroIngBrutos TEXT(50) COLLATE NOCASE,
    NroCUIT TEXT(50) COLLATE NOCASE,
    LimiteDeCredito CURRENCY,
    Saldo CURRENCY,
    FechaSaldo DATETIME,
    DatosDelTitular TEXT(50) COLLATE NOCASE,
    TipoDocumento TEXT(3) COLLATE NOCASE,
    NroDocumento TEXT(10) COLLATE NOCASE,
    CuentaCorriente YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Mayorista YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Email TEXT(50) COLLATE NOCASE,
    Observaciones TEXT(50) COLLATE NOCASE,
    ListaPrecios INT
);

CREATE TABLE Vendedores (
    Codigo INT PRIMARY KEY,
    Nombre TEXT(20) COLLATE NOCASE,
    Apellido TEXT(20) COLLATE NOCASE,
    Direccion TEXT(100) COLLATE NOCASE,
    Telefono TEXT(30) COLLATE NOCASE,
    Turno TEXT(15) COLLATE NOCASE,
    TipoDocumento TEXT(3) COLLATE NOCASE,
    NroDocumento TEXT(10) COLLATE NOCASE,
    Contraseña TEXT(20) COLLATE NOCASE,
    Ganancia REAL,
    Observaciones TEXT(50) COLLATE NOCASE
);

CREATE TABLE IVAComprador (
    Codigo SMALLINT PRIMARY KEY,
    Descripcion TEXT(50) COLLATE NOCASE,
    CodImp TEXT(5) COLLATE NOCASE
);

CREATE TABLE IVAVendedor (
    Codigo SMALLINT PRIMARY KEY,
    Descripcion TEXT(50) COLLATE NOCASE,
    CodImp TEXT(5) COLLATE NOCASE
);

CREATE TABLE Documentos (
    Codigo SMALLINT PRIMARY KEY,
    TipoDocumento TEXT(50) COLLATE NOCASE,
    TipoFactura TEXT(1) COLLATE NOCASE,
    CodImpresion TEXT(10) COLLATE NOCASE
);

CREATE TABLE ConfigComercio (
    RazonSocial TEXT(250) COLLATE NOCASE,
    Direccion TEXT(250) COLLATE NOCASE,
    Localidad TEXT(250) COLLATE NOCASE,
    Provincia TEXT(250) COLLATE NOCASE,
    CodPostal TEXT(250) COLLATE NOCASE,
    Telefono TEXT(250) COLLATE NOCASE,
    CondIVA TINYINT,
    NroDeCUIT TEXT(250) COLLATE NOCASE,
    NroIngresosBrutos TEXT(250) COLLATE NOCASE,
    Email TEXT(250) COLLATE NOCASE,
    Sucursal TEXT(250) COLLATE NOCASE,
    DigitosInicioCodLocal TEXT(4) COLLATE NOCASE
);

CREATE TABLE ConfiguracionCaja (
    NroCaja INT PRIMARY KEY,
    Impresora INT,
    Modelo INT,
    Puerto INT,
    Velocidad INT,
    ImprimeTicket YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    ImprimeListado YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    ActualizarStock YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    ActualizarPrecios YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    ModoImpresion YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    TipoDocImpreso SMALLINT,
    NomDocImpreso TEXT(50) COLLATE NOCASE,
    NroVendedor SMALLINT,
    NomVendedor TEXT(50) COLLATE NOCASE,
    NroVenta INT,
    FechaVenta DATETIME,
    NroCompra INT,
    FechaCompra DATETIME
);

CREATE TABLE Caja (
    Fecha DATETIME,
    CodBarras TEXT(13) COLLATE NOCASE,
    CodSeccion INT,
    CodRubro INT,
    CodMarca INT,
    Descripcion TEXT(255) COLLATE NOCASE,
    Producto TEXT(50) COLLATE NOCASE,
    Porcentaje REAL,
    CodUnidad INT,
    Contenido TEXT(60) COLLATE NOCASE,
    Costo CURRENCY,
    PrecioUnitario CURRENCY,
    Stock REAL,
    Cantidad REAL,
    PrecioVenta CURRENCY,
    SubTotal CURRENCY,
    IVA REAL,
    TipoFactura TEXT(20) COLLATE NOCASE,
    CodOperacion TEXT(1) COLLATE NOCASE,
    NroOrden INT,
    NroVenta INT,
    NroCaja INT,
    Unidad TEXT(10) COLLATE NOCASE
);

CREATE TABLE Compras (
    Fecha DATETIME,
    CodBarras TEXT(13) COLLATE NOCASE,
    CodSeccion INT,
    CodRubro INT,
    CodMarca INT,
    Descripcion TEXT(255) COLLATE NOCASE,
    Producto TEXT(50) COLLATE NOCASE,
    Porcentaje REAL,
    CodUnidad INT,
    Contenido TEXT(60) COLLATE NOCASE,
    Costo CURRENCY,
    PrecioUnitario CURRENCY,
    Stock REAL,
    Cantidad REAL,
    PrecioCompra CURRENCY,
    SubTotal CURRENCY,
    IVA REAL,
    TipoFactura TEXT(20) COLLATE NOCASE,
    CodOperacion TEXT(1) COLLATE NOCASE,
    NroOrden INT,
    NroCompra INT,
    NroCaja INT,
    Unidad TEXT(10) COLLATE NOCASE,
    [Fecha Caducidad] DATETIME
);

CREATE TABLE Historico (
    Fecha DATETIME,
    CodBarras TEXT(13) COLLATE NOCASE,
    CodSeccion SMALLINT,
    Descripcion TEXT(100) COLLATE NOCASE,
    Porcentaje REAL,
    Stock REAL,
    CodUnidad SMALLINT,
    Costo CURRENCY,
    PrecioUnitario CURRENCY,
    Unidades REAL,
    PrecioVenta CURRENCY,
    TipoFactura TEXT(20) COLLATE NOCASE,
    CodOperacion TEXT(1) COLLATE NOCASE,
    TasaIVA REAL,
    CodVendedor SMALLINT,
    CodCliente SMALLINT,
    NroOrden SMALLINT,
    NroVenta INT,
    NroCaja SMALLINT,
    Observaciones TEXT(50) COLLATE NOCASE
);

CREATE TABLE HistoricoCompras (
    Fecha DATETIME,
    CodBarras TEXT(13) COLLATE NOCASE,
    CodSeccion SMALLINT,
    Descripcion TEXT(100) COLLATE NOCASE,
    Porcentaje REAL,
    Stock REAL,
    CodUnidad SMALLINT,
    Costo CURRENCY,
    PrecioUnitario CURRENCY,
    Unidades REAL,
    PrecioCompra CURRENCY,
    TipoFactura TEXT(20) COLLATE NOCASE,
    CodOperacion TEXT(1) COLLATE NOCASE,
    TasaIVA REAL,
    CodVendedor SMALLINT,
    CodProveedor SMALLINT,
    NroOrden SMALLINT,
    NroCompra INT,
    NroCaja SMALLINT
);

CREATE TABLE Pagos (
    CodVenta INT,
    Fecha DATETIME,
    Venta CURRENCY,
    Recargo CURRENCY,
    Bonificacion CURRENCY,
    DevEnvases CURRENCY,
    TotalVenta CURRENCY,
    CodTipoPago SMALLINT,
    Pago CURRENCY,
    Vuelto CURRENCY,
    CodCliente SMALLINT,
    CantArticulos REAL,
    NroCaja SMALLINT,
    CodVendedor SMALLINT,
    NroTicket TEXT(20) COLLATE NOCASE,
    CodTipoFactura INT,
    Observaciones TEXT(255) COLLATE NOCASE
);

CREATE TABLE PagosProveedores (
    CodCompra INT,
    Fecha DATETIME,
    Compra CURRENCY,
    Recargo CURRENCY,
    Bonificacion CURRENCY,
    DevEnvases CURRENCY,
    TotalCompra CURRENCY,
    CodTipoPago SMALLINT,
    Pago CURRENCY,
    Vuelto CURRENCY,
    CodProveedor SMALLINT,
    CantArticulos REAL,
    NroCaja SMALLINT,
    CodVendedor SMALLINT,
    NroTicket TEXT(20) COLLATE NOCASE,
    CodTipoFactura INT,
    Observaciones TEXT(255) COLLATE NOCASE
);

CREATE TABLE PagosDeudasClientes (
    CodCliente SMALLINT,
    FechaPago DATETIME,
    Pago CURRENCY,
    SaldoAnterior CURRENCY,
    SaldoFinal CURRENCY,
    NroCaja INT,
    CodEmpleado INT,
    TipoPago TEXT(255) COLLATE NOCASE,
    Observaciones TEXT(255) COLLATE NOCASE
);

CREATE TABLE PagosDeudasProveedores (
    CodProveedor SMALLINT,
    FechaPago DATETIME,
    Pago CURRENCY,
    SaldoAnterior CURRENCY,
    SaldoFinal CURRENCY,
    NroCaja INT,
    CodEmpleado INT,
    TipoPago TEXT(255) COLLATE NOCASE,
    Observaciones TEXT(255) COLLATE NOCASE
);

CREATE TABLE CajaDiaria (
    Fecha DATETIME,
    NroCaja INT,
    Motivo TEXT(100) COLLATE NOCASE,
    CodEmpleado INT,
    Importe CURRENCY,
    CodMovimiento INT
);

CREATE TABLE IVA (
    Codigo SMALLINT PRIMARY KEY,
    Descripcion TEXT(50) COLLATE NOCASE
);

CREATE TABLE Operaciones (
    Codigo SMALLINT PRIMARY KEY,
    Descripcion TEXT(50) COLLATE NOCASE
);

-- Payment types: 1 cash, 2 customer current account, 5 supplier current account,
-- 6 left out of the totals.
INSERT INTO TiposDePagos (Codigo, TiposDePago) VALUES (1, 'Efectivo');
INSERT INTO TiposDePagos (Codigo, TiposDePago) VALUES (2, 'Cuenta Corriente');
INSERT INTO TiposDePagos (Codigo, TiposDePago) VALUES (3, 'Tarjeta de Crédito');
INSERT INTO TiposDePagos (Codigo, TiposDePago) VALUES (4, 'Tarjeta de Débito');
INSERT INTO TiposDePagos (Codigo, TiposDePago) VALUES (5, 'Cta. Cte. Proveedor');
INSERT INTO TiposDePagos (Codigo, TiposDePago) VALUES (6, 'Nota de Crédito');

-- Documents: the code is TipoDocImpreso (5 a quote, 6 and 9 debit and credit notes); TipoFactura is
-- the letter printed in the box, CodImpresion the fiscal printer's; the printers list them in code order.
INSERT INTO Documentos VALUES (0, 'Ticket', '', 'T');
INSERT INTO Documentos VALUES (1, 'Factura A', 'A', 'A');
INSERT INTO Documentos VALUES (2, 'Factura B', 'B', 'B');
INSERT INTO Documentos VALUES (3, 'Factura C', 'C', 'C');
INSERT INTO Documentos VALUES (4, 'Comprobante X', 'X', 'X');
INSERT INTO Documentos VALUES (5, 'Cotización', 'X', 'C');
INSERT INTO Documentos VALUES (6, 'Nota de Débito', 'D', 'D');
INSERT INTO Documentos VALUES (7, 'Factura E', 'E', 'E');
INSERT INTO Documentos VALUES (8, 'Liquidación', 'L', 'L');
INSERT INTO Documentos VALUES (9, 'Nota de Crédito', 'N', 'N');
INSERT INTO Documentos VALUES (10, 'Remito', 'R', 'R');

-- Tax conditions: Descripcion and the fiscal printer's code.
INSERT INTO IVAComprador VALUES (1, 'Responsable Inscripto', 'I');
INSERT INTO IVAComprador VALUES (2, 'Responsable No Inscripto', 'N');
INSERT INTO IVAComprador VALUES (3, 'Exento', 'E');
INSERT INTO IVAComprador VALUES (4, 'Consumidor Final', 'F');
INSERT INTO IVAComprador VALUES (5, 'Responsable Monotributo', 'M');
INSERT INTO IVAComprador VALUES (6, 'No Categorizado', 'T');

INSERT INTO IVAVendedor VALUES (1, 'Responsable Inscripto', 'I');
INSERT INTO IVAVendedor VALUES (2, 'Responsable Monotributo', 'M');
INSERT INTO IVAVendedor VALUES (3, 'Exento', 'E');
