CREATE TABLE SAVPedC (
  NumPed int NOT NULL,
  Cliente varchar(6) NOT NULL,
  ClienteNombre varchar(60) NOT NULL,
  Fecha datetime NOT NULL,
  Vendedor varchar(20) NOT NULL,
  Procesada bit NOT NULL DEFAULT 0,
  FechaAlta datetime,
  UltimoCambio datetime,
  Estatus varchar(15) NOT NULL,
  SubTotal1 money NOT NULL DEFAULT 0,
  Iva money NOT NULL DEFAULT 0,
  Total money NOT NULL DEFAULT 0,
  Descuento decimal(19,4) NOT NULL DEFAULT 0,
  Referencia varchar(40),
  Comentario text,
  Moneda varchar(7) NOT NULL,
  Paridad money NOT NULL DEFAULT 0,
  Tipo varchar(10),
  TotalLetra text,
  SubTotal2 money NOT NULL DEFAULT 0,
  Requisicion varchar(20),
  ViaEmbarque varchar(20),
  OrdCompra varchar(20),
  Condiciones varchar(30),
  FacturarA text,
  EnviarA text,
  Ciudad varchar(20) NOT NULL,
  Estado varchar(20) NOT NULL,
  Capturo varchar(20),
  CapturoCambio varchar(20),
  Comisionable bit NOT NULL DEFAULT 0,
  RFC varchar(20),
  ListaPrecios varchar(20),
  Impresiones smallint NOT NULL DEFAULT 0,
  Articulos int NOT NULL DEFAULT 0,
  FechaAltaHora datetime,
  UltimoCambioHora datetime,
  Contacto varchar(60),
  ClienteProv varchar(20),
  Contrato varchar(20),
  ReferenciaEspecial text,
  LAB varchar(20),
  TiempoEntrega varchar(20),
  Partidas int NOT NULL DEFAULT 0,
  PartidasMovInv int NOT NULL DEFAULT 0,
  ProcesadaFecha datetime,
  ProcesadaHora datetime,
  PagadoMonto money NOT NULL DEFAULT 0,
  Mensajeria varchar(20),
  MensajeriaGuia varchar(30),
  MensajeriaGenera bit NOT NULL DEFAULT 0,
  TipoFactura varchar(20) NOT NULL,
  TipoPedido varchar(20) NOT NULL,
  ProcesadaCapturo varchar(20),
  Autorizado bit NOT NULL DEFAULT 0,
  AutorizadoFecha datetime,
  AutorizadoHora datetime,
  AutorizadoVendedor varchar(20),
  EntregaFecha datetime,
  EntregaHora varchar(20),
  ServicioFecha datetime,
  RecogerFecha datetime,
  RecogerHora varchar(20),
  DescuentoIncluido money NOT NULL DEFAULT 0,
  NumPersonas varchar(10),
  Entregar varchar(40),
  EntregarLugar varchar(80),
  Recibe varchar(40),
  Observaciones varchar(100),
  Plazo int NOT NULL DEFAULT 0,
  Email varchar(40),
  Cerrado bit NOT NULL DEFAULT 0,
  Entregado bit NOT NULL DEFAULT 0,
  CancelacionFecha datetime,
  CancelacionCapturo varchar(20),
  CancelacionMotivo varchar(30),
  Ieps money NOT NULL DEFAULT 0,
  CreditoDisponible bit DEFAULT 0,
  Revisado bit NOT NULL DEFAULT 0,
  Solicitado bit NOT NULL DEFAULT 0,
  Seleccionado bit NOT NULL DEFAULT 0,
  Afectacion varchar(20),
  AlmacenApartado varchar(20),
  Envio varchar(20),
  TipoEnvio varchar(20),
  EmbarqueUnidad varchar(20),
  PRIMARY KEY (NumPed)
);

CREATE TABLE SAVPedD (
  NumPed int NOT NULL,
  Producto varchar(12) NOT NULL,
  Talla varchar(6) NOT NULL,
  Nombre varchar(80) NOT NULL,
  Cliente varchar(6) NOT NULL,
  Cantidad decimal(19,4) NOT NULL DEFAULT 0,
  Costo money NOT NULL DEFAULT 0,
  CostoImp money NOT NULL DEFAULT 0,
  PorcDesc decimal(19,4) NOT NULL DEFAULT 0,
  PorcIva decimal(19,4) NOT NULL DEFAULT 0,
  Unidad varchar(6),
  Unidad2 varchar(6),
  Unidad2Valor decimal(19,4) NOT NULL DEFAULT 0,
  Precio money NOT NULL DEFAULT 0,
  Servicio bit NOT NULL DEFAULT 0,
  Registro1 bit NOT NULL DEFAULT 0,
  Comentario text,
  ControlTalla bit NOT NULL DEFAULT 0,
  TipoDesc varchar(10),
  Facturado decimal(18,4) NOT NULL DEFAULT 0,
  Pendiente decimal(18,4) NOT NULL DEFAULT 0,
  PorcDesc2 decimal(18,4) NOT NULL DEFAULT 0,
  Comisionable bit NOT NULL DEFAULT 0,
  Cancelado decimal(18,4) NOT NULL DEFAULT 0,
  Modelo varchar(40),
  CantidadMR decimal(19,4) NOT NULL DEFAULT 0,
  Orden smallint NOT NULL DEFAULT 0,
  CantidadPiezas decimal(18,4) NOT NULL DEFAULT 0,
  IEPSPorc decimal(19,4) NOT NULL DEFAULT 0,
  Pedimento bit NOT NULL DEFAULT 0,
  CantidadSolicitado decimal(19,4) NOT NULL DEFAULT 0,
  CantidadPiezasSolicitado decimal(18,4) NOT NULL DEFAULT 0,
  TipoIva int NOT NULL DEFAULT 0,
  Embarcado decimal(19,4) NOT NULL DEFAULT 0,
  PendienteEmb decimal(19,4) NOT NULL DEFAULT 0,
  PRIMARY KEY (NumPed, Producto, Talla)
);

CREATE TABLE SAVFactC (
  Serie varchar(6) NOT NULL,
  NumFac int NOT NULL,
  NumPed int NOT NULL DEFAULT 0,
  Cliente varchar(6) NOT NULL,
  ClienteNombre varchar(60) NOT NULL,
  Fecha datetime NOT NULL,
  Vendedor varchar(20) NOT NULL,
  Procesada bit NOT NULL DEFAULT 0,
  FechaAlta datetime,
  UltimoCambio datetime,
  Estatus varchar(15) NOT NULL,
  SubTotal1 money NOT NULL DEFAULT 0,
  Iva money NOT NULL DEFAULT 0,
  Total money NOT NULL DEFAULT 0,
  Descuento decimal(19,4) NOT NULL DEFAULT 0,
  Pagado money NOT NULL DEFAULT 0,
  Referencia varchar(40),
  Comentario text,
  Moneda varchar(7) NOT NULL,
  Paridad money NOT NULL DEFAULT 0,
  Tipo varchar(7),
  Plazo int NOT NULL DEFAULT 0,
  TotalLetra text,
  SubTotal2 money NOT NULL DEFAULT 0,
  Requisicion varchar(20),
  ViaEmbarque varchar(20),
  OrdCompra varchar(20),
  Condiciones varchar(30),
  FacturarA text,
  EnviarA text,
  Ciudad varchar(20) NOT NULL,
  Estado varchar(20) NOT NULL,
  NCredito money NOT NULL DEFAULT 0,
  Saldo money NOT NULL DEFAULT 0,
  Capturo varchar(20),
  CapturoCambio varchar(20),
  Comisionable bit NOT NULL DEFAULT 0,
  RFC varchar(20),
  ListaPrecios varchar(20),
  Impresiones smallint NOT NULL DEFAULT 0,
  Articulos int NOT NULL DEFAULT 0,
  FechaAltaHora datetime,
  UltimoCambioHora datetime,
  ClienteProv varchar(20),
  Contrato varchar(20),
  ReferenciaEspecial text,
  LAB varchar(20),
  TiempoEntrega varchar(20),
  Partidas int NOT NULL DEFAULT 0,
  PartidasMovInv int NOT NULL DEFAULT 0,
  ProcesadaFecha datetime,
  ProcesadaHora datetime,
  Mensajeria varchar(20),
  MensajeriaGuia varchar(30),
  SubTotal1Comisionable money NOT NULL DEFAULT 0,
  IvaComisionable money NOT NULL DEFAULT 0,
  TotalComisionable money NOT NULL DEFAULT 0,
  MensajeriaGenera bit NOT NULL DEFAULT 0,
  TipoFactura varchar(20) NOT NULL,
  TotalCosto money NOT NULL DEFAULT 0,
  DescuentoIncluido money NOT NULL DEFAULT 0,
  RelacionVenta int NOT NULL DEFAULT 0,
  RelacionVentaFecha datetime,
  IntContable bit NOT NULL DEFAULT 0,
  CancelacionRV bit NOT NULL DEFAULT 0,
  ProcesadaCapturo varchar(20),
  MensajeriaDestino varchar(20),
  MensajeriaFactura varchar(10),
  MensajeriaColonia varchar(40),
  MensajeriaCosto money NOT NULL DEFAULT 0,
  ServicioFecha datetime,
  Entregar varchar(40),
  EntregarLugar varchar(80),
  Recibe varchar(40),
  NumFacFolio int,
  CancelacionFecha datetime,
  CancelacionCapturo varchar(20),
  CancelacionMotivo varchar(30),
  Doctor varchar(60),
  Paciente varchar(60),
  DoctorComisionable bit NOT NULL DEFAULT 0,
  DoctorUbicacion varchar(10),
  SerieCFD varchar(6),
  FacturaCFD int,
  TotalCostoRec money NOT NULL DEFAULT 0,
  Sucursal int NOT NULL DEFAULT 0,
  PRIMARY KEY (Serie, NumFac)
);

CREATE TABLE SAVFactD (
  Serie varchar(6) NOT NULL,
  NumFac int NOT NULL,
  Producto varchar(12) NOT NULL,
  Talla varchar(6) NOT NULL,
  Nombre varchar(80) NOT NULL,
  Cliente varchar(6) NOT NULL,
  Cantidad decimal(19,4) NOT NULL DEFAULT 0,
  Costo money NOT NULL DEFAULT 0,
  CostoImp money NOT NULL DEFAULT 0,
  PorcDesc decimal(19,4) NOT NULL DEFAULT 0,
  PorcIva decimal(19,4) NOT NULL DEFAULT 0,
  NumPed int NOT NULL DEFAULT 0,
  Unidad varchar(6),
  Unidad2 varchar(6),
  Unidad2Valor decimal(19,4) NOT NULL DEFAULT 0,
  Precio money NOT NULL DEFAULT 0,
  Servicio bit NOT NULL DEFAULT 0,
  Registro1 bit NOT NULL DEFAULT 0,
  Comentario text,
  ControlTalla bit NOT NULL DEFAULT 0,
  TipoDesc varchar(10),
  PorcDesc2 decimal(18,4) NOT NULL DEFAULT 0,
  Comisionable bit NOT NULL DEFAULT 0,
  Modelo varchar(40),
  Orden smallint NOT NULL DEFAULT 0,
  Pedimento bit NOT NULL DEFAULT 0,
  CantidadPiezas decimal(18,4) NOT NULL DEFAULT 0,
  ComplementoIva money NOT NULL DEFAULT 0,
  PRIMARY KEY (Serie, NumFac, Producto, Talla)
);

CREATE TABLE SAVFactCFD (
  Serie varchar(6) NOT NULL,
  NumFac int NOT NULL,
  SerieCFD varchar(6),
  FacturaCFD int,
  CFDXML text,
  NombreCFD varchar(100),
  PRIMARY KEY (Serie, NumFac)
);

CREATE TABLE SAVProducto (
  Codigo varchar(12) NOT NULL,
  Nombre varchar(80) NOT NULL,
  Modelo varchar(40),
  Unidad varchar(6),
  Existencia int NOT NULL DEFAULT 0,
  ProductoVenta bit NOT NULL DEFAULT 0,
  Auxiliar3A varchar(20),
  MonedaPrecio varchar(7) NOT NULL,
  Precio money NOT NULL DEFAULT 0,
  Precio2 money NOT NULL DEFAULT 0,
  Precio3 money NOT NULL DEFAULT 0,
  Precio4 money NOT NULL DEFAULT 0,
  Precio5 money NOT NULL DEFAULT 0,
  Precio2L money NOT NULL DEFAULT 0,
  Precio3L money NOT NULL DEFAULT 0,
  Precio4L money NOT NULL DEFAULT 0,
  Precio5L money NOT NULL DEFAULT 0,
  PorcIva decimal(19,4) NOT NULL DEFAULT 0,
  IepsPorc decimal(19,4) NOT NULL DEFAULT 0,
  Costo money NOT NULL DEFAULT 0,
  CostoImp money NOT NULL DEFAULT 0,
  PRIMARY KEY (Codigo)
);

CREATE TABLE SAVCliente (
  Clave varchar(6) NOT NULL,
  Empresa varchar(60) NOT NULL,
  Contacto varchar(60),
  RFC varchar(20),
  Ciudad varchar(20),
  Estado varchar(20),
  ClienteProv varchar(20),
  Comisionable bit NOT NULL DEFAULT 0,
  Contrato varchar(20),
  ListaPrecios varchar(20),
  Plazo int NOT NULL DEFAULT 0,
  Vendedor varchar(20),
  Mensajeria varchar(20),
  FacturarA text,
  LimiteCredito money NOT NULL DEFAULT 0,
  Saldo money NOT NULL DEFAULT 0,
  PRIMARY KEY (Clave)
);

CREATE TABLE SAVParam (
  ListaPrecios varchar(20),
  ListaPrecios0 varchar(20),
  ListaPrecios1 varchar(20),
  ListaPrecios2 varchar(20),
  ListaPrecios3 varchar(20),
  ListaPrecios4 varchar(20),
  Ciudad varchar(20),
  Estado varchar(20),
  Mensajeria varchar(20),
  Paridad money NOT NULL DEFAULT 0,
  HabilitaMensajeria bit NOT NULL DEFAULT 0,
  ViaEmbarque varchar(20),
  DBVersionFecha datetime
);

CREATE TABLE SAVFolio (
  FolioPedido int NOT NULL DEFAULT 0
);

CREATE TABLE SAVVendedor (
  Vendedor varchar(20) NOT NULL,
  Nombre varchar(60),
  PRIMARY KEY (Vendedor)
);

CREATE TABLE SAVMensajeria (
  Nombre varchar(20) NOT NULL,
  PRIMARY KEY (Nombre)
);

CREATE TABLE SAVUsuario (
  UserId varchar(20) NOT NULL,
  Usuario varchar(20),
  Tipo varchar(20),
  NumAcceso bigint NOT NULL DEFAULT 0,
  Bitacora bigint NOT NULL DEFAULT 0,
  Activado int NOT NULL DEFAULT 0,
  NivelAcceso varchar(300),
  FechaAlta datetime,
  UltimoCambio datetime,
  UltimoAccesoFecha datetime,
  UltimoAccesoHora datetime,
  PasswordInterno varchar(50),
  Capturo varchar(20),
  CapturoCambio varchar(20),
  FechaAltaHora datetime,
  UltimoCambioHora datetime,
  Caja int NOT NULL DEFAULT 0,
  SerieDefault varchar(6),
  NivelInventario int NOT NULL DEFAULT 0,
  Formula bigint NOT NULL DEFAULT 0,
  Cia varchar(20),
  NivelAcceso2 varchar(300),
  Cliente varchar(200),
  Vendedor bit NOT NULL DEFAULT 0,
  RepZona bit NOT NULL DEFAULT 0,
  PRIMARY KEY (UserId)
);

CREATE TABLE SAVSesion (
  SesionId bigint NOT NULL,
  SesionNum bigint NOT NULL DEFAULT 0,
  Inicio datetime,
  UltimoAcceso datetime,
  UserId varchar(20),
  Usuario varchar(20),
  Tipo varchar(20),
  Red varchar(50),
  Oficina varchar(50),
  NivelAcceso varchar(300),
  NumAcceso bigint NOT NULL DEFAULT 0,
  Modulo varchar(50),
  IP varchar(50),
  SubModulo varchar(50),
  Cliente varchar(200),
  Cia varchar(20),
  NoMensajesExito bigint NOT NULL DEFAULT 0,
  ClienteF varchar(1000),
  Vendedor bit NOT NULL DEFAULT 0,
  RepZona bit NOT NULL DEFAULT 0,
  PRIMARY KEY (SesionId)
);

CREATE TABLE SAVSesionV (
  SesionId varchar(20) NOT NULL,
  Llave varchar(100) NOT NULL,
  Valor text,
  PRIMARY KEY (SesionId, Llave)
);

INSERT INTO SAVParam (ListaPrecios, ListaPrecios0, ListaPrecios1, ListaPrecios2, ListaPrecios3, ListaPrecios4, Ciudad, Estado, Mensajeria, Paridad, HabilitaMensajeria, ViaEmbarque, DBVersionFecha) VALUES ('INDIVIDUAL', 'PRECIO PUBLICO', 'MAYOREO', 'DISTRIBUIDOR', 'ESPECIAL', 'PREFERENTE', 'MONTERREY', 'NUEVO LEON', 'PAQUETEXPRESS', 17.50, 1, 'TERRESTRE', '2025-05-05 00:00:00');
INSERT INTO SAVFolio (FolioPedido) VALUES (1010);
INSERT INTO SAVVendedor (Vendedor, Nombre) VALUES ('VEND01', 'JUAN PEREZ GARZA');
INSERT INTO SAVVendedor (Vendedor, Nombre) VALUES ('VEND02', 'MARIA LOPEZ SALINAS');
INSERT INTO SAVVendedor (Vendedor, Nombre) VALUES ('VEND03', 'CARLOS RUIZ TREVINO');
INSERT INTO SAVMensajeria (Nombre) VALUES ('PAQUETEXPRESS');
INSERT INTO SAVMensajeria (Nombre) VALUES ('ESTAFETA');
INSERT INTO SAVMensajeria (Nombre) VALUES ('DHL');
INSERT INTO SAVUsuario (UserId, Usuario, Tipo, NumAcceso, Bitacora, Activado, NivelAcceso, FechaAlta, UltimoCambio, UltimoAccesoFecha, UltimoAccesoHora, PasswordInterno, Capturo, CapturoCambio, FechaAltaHora, UltimoCambioHora, Caja, SerieDefault, NivelInventario, Formula, Cia, NivelAcceso2, Cliente, Vendedor, RepZona) VALUES ('admin', 'ADMIN', 'ADMINISTRADOR', 0, 0, 1, '111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111', '2025-01-01', '2025-01-01', '2025-01-01', '2025-01-01 09:00:00', 'admin123', 'admin', 'admin', '2025-01-01 09:00:00', '2025-01-01 09:00:00', 0, 'A', 0, 0, '01', '000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000', '', 0, 0);
INSERT INTO SAVUsuario (UserId, Usuario, Tipo, NumAcceso, Bitacora, Activado, NivelAcceso, FechaAlta, UltimoCambio, UltimoAccesoFecha, UltimoAccesoHora, PasswordInterno, Capturo, CapturoCambio, FechaAltaHora, UltimoCambioHora, Caja, SerieDefault, NivelInventario, Formula, Cia, NivelAcceso2, Cliente, Vendedor, RepZona) VALUES ('vendedor1', 'VEND01', 'OPERADOR', 0, 0, 1, '000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000001000000000000000000110000000000000000000000000000000000000000000000000000000000000000000000000000000', '2025-01-01', '2025-01-01', '2025-01-01', '2025-01-01 09:00:00', 'vend123', 'admin', 'admin', '2025-01-01 09:00:00', '2025-01-01 09:00:00', 0, 'A', 0, 0, '01', '000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000', '', 1, 0);
INSERT INTO SAVUsuario (UserId, Usuario, Tipo, NumAcceso, Bitacora, Activado, NivelAcceso, FechaAlta, UltimoCambio, UltimoAccesoFecha, UltimoAccesoHora, PasswordInterno, Capturo, CapturoCambio, FechaAltaHora, UltimoCambioHora, Caja, SerieDefault, NivelInventario, Formula, Cia, NivelAcceso2, Cliente, Vendedor, RepZona) VALUES ('cliente1', 'cliente1', 'CLIENTE', 0, 0, 1, '000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000001000000000000000000100000000000000000000000000000000000000000000000000000000000000000000000000000000', '2025-01-01', '2025-01-01', '2025-01-01', '2025-01-01 09:00:00', 'cliente123', 'admin', 'admin', '2025-01-01 09:00:00', '2025-01-01 09:00:00', 0, 'A', 0, 0, '01', '000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000', 'C001', 0, 0);
INSERT INTO SAVUsuario (UserId, Usuario, Tipo, NumAcceso, Bitacora, Activado, NivelAcceso, FechaAlta, UltimoCambio, UltimoAccesoFecha, UltimoAccesoHora, PasswordInterno, Capturo, CapturoCambio, FechaAltaHora, UltimoCambioHora, Caja, SerieDefault, NivelInventario, Formula, Cia, NivelAcceso2, Cliente, Vendedor, RepZona) VALUES ('inactivo', 'VEND03', 'OPERADOR', 0, 0, 0, '000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000001000000000000000000110000000000000000000000000000000000000000000000000000000000000000000000000000000', '2025-01-01', '2025-01-01', '2025-01-01', '2025-01-01 09:00:00', 'inactivo123', 'admin', 'admin', '2025-01-01 09:00:00', '2025-01-01 09:00:00', 0, 'A', 0, 0, '01', '000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000', '', 1, 0);
INSERT INTO SAVCliente (Clave, Empresa, Contacto, RFC, Ciudad, Estado, ClienteProv, Comisionable, Contrato, ListaPrecios, Plazo, Vendedor, Mensajeria, FacturarA, LimiteCredito, Saldo) VALUES ('C001', 'ABARROTES LA ESPERANZA SA DE CV', 'ROSA MARTINEZ', 'AES010101AB1', 'MONTERREY', 'NUEVO LEON', 'PRV-0001', 1, 'CTO-2025-01', 'PRECIO PUBLICO', 30, 'VEND01', 'PAQUETEXPRESS', 'ABARROTES LA ESPERANZA SA DE CV, AV. JUAREZ 100, CENTRO, MONTERREY, NUEVO LEON, CP 64000', 50000, 12000);
INSERT INTO SAVCliente (Clave, Empresa, Contacto, RFC, Ciudad, Estado, ClienteProv, Comisionable, Contrato, ListaPrecios, Plazo, Vendedor, Mensajeria, FacturarA, LimiteCredito, Saldo) VALUES ('C002', 'FERRETERIA EL CLAVO SA DE CV', 'PEDRO SANCHEZ', 'FCL020202CD2', 'SALTILLO', 'COAHUILA', 'PRV-0002', 1, '', 'MAYOREO', 15, 'VEND02', 'ESTAFETA', 'FERRETERIA EL CLAVO SA DE CV, BLVD. V. CARRANZA 2500, SALTILLO, COAHUILA, CP 25000', 20000, 19500);
INSERT INTO SAVCliente (Clave, Empresa, Contacto, RFC, Ciudad, Estado, ClienteProv, Comisionable, Contrato, ListaPrecios, Plazo, Vendedor, Mensajeria, FacturarA, LimiteCredito, Saldo) VALUES ('C003', 'DISTRIBUIDORA DEL NORTE SA DE CV', 'LAURA GONZALEZ', 'DNO030303EF3', 'CHIHUAHUA', 'CHIHUAHUA', '', 0, 'CTO-2025-03', 'DISTRIBUIDOR', 45, 'VEND01', 'DHL', 'DISTRIBUIDORA DEL NORTE SA DE CV, AV. TECNOLOGICO 3000, CHIHUAHUA, CHIHUAHUA, CP 31000', 100000, 0);
INSERT INTO SAVProducto (Codigo, Nombre, Modelo, Unidad, Existencia, ProductoVenta, Auxiliar3A, MonedaPrecio, Precio, Precio2, Precio3, Precio4, Precio5, Precio2L, Precio3L, Precio4L, Precio5L, PorcIva, IepsPorc, Costo, CostoImp) VALUES ('P001', 'TORNILLO HEXAGONAL 1/4 X 1 PULG', 'TH-14', 'PZA', 500, 1, 'SI', 'PESOS', 2.50, 2.40, 2.30, 2.20, 2.10, 2.35, 2.25, 2.15, 2.05, 16.00, 0.00, 1.50, 1.74);
INSERT INTO SAVProducto (Codigo, Nombre, Modelo, Unidad, Existencia, ProductoVenta, Auxiliar3A, MonedaPrecio, Precio, Precio2, Precio3, Precio4, Precio5, Precio2L, Precio3L, Precio4L, Precio5L, PorcIva, IepsPorc, Costo, CostoImp) VALUES ('P002', 'TALADRO INALAMBRICO 18V', 'TI-18V', 'PZA', 3, 1, 'SI', 'DOLARES', 95.00, 90.00, 88.00, 86.00, 84.00, 85.00, 82.00, 80.00, 78.00, 16.00, 0.00, 60.00, 69.60);
INSERT INTO SAVProducto (Codigo, Nombre, Modelo, Unidad, Existencia, ProductoVenta, Auxiliar3A, MonedaPrecio, Precio, Precio2, Precio3, Precio4, Precio5, Precio2L, Precio3L, Precio4L, Precio5L, PorcIva, IepsPorc, Costo, CostoImp) VALUES ('P003', 'CINTA AISLANTE NEGRA 19 MM', 'CA-19', 'PZA', 0, 1, 'SI', 'PESOS', 18.00, 17.00, 16.50, 16.00, 15.50, 16.80, 16.20, 15.80, 15.20, 16.00, 0.00, 9.00, 10.44);
INSERT INTO SAVProducto (Codigo, Nombre, Modelo, Unidad, Existencia, ProductoVenta, Auxiliar3A, MonedaPrecio, Precio, Precio2, Precio3, Precio4, Precio5, Precio2L, Precio3L, Precio4L, Precio5L, PorcIva, IepsPorc, Costo, CostoImp) VALUES ('P004', 'ACEITE LUBRICANTE MULTIUSOS 1 L', 'AL-1000', 'LT', 40, 1, 'SI', 'PESOS', 110.00, 100.00, 98.00, 96.00, 94.00, 95.00, 92.00, 90.00, 88.00, 16.00, 8.00, 60.00, 69.60);
INSERT INTO SAVProducto (Codigo, Nombre, Modelo, Unidad, Existencia, ProductoVenta, Auxiliar3A, MonedaPrecio, Precio, Precio2, Precio3, Precio4, Precio5, Precio2L, Precio3L, Precio4L, Precio5L, PorcIva, IepsPorc, Costo, CostoImp) VALUES ('P005', 'ESMERILADORA ANGULAR 4 1/2 PULG', 'EA-450', 'PZA', 12, 1, 'SI', 'DOLARES', 140.00, 130.00, 125.00, 122.00, 120.00, 128.00, 120.00, 118.00, 115.00, 16.00, 0.00, 90.00, 104.40);
INSERT INTO SAVProducto (Codigo, Nombre, Modelo, Unidad, Existencia, ProductoVenta, Auxiliar3A, MonedaPrecio, Precio, Precio2, Precio3, Precio4, Precio5, Precio2L, Precio3L, Precio4L, Precio5L, PorcIva, IepsPorc, Costo, CostoImp) VALUES ('P098', 'JUEGO DE LLAVES ALLEN (CATALOGO INTERNO)', 'JLA-9', 'JGO', 25, 1, 'NO', 'PESOS', 150.00, 140.00, 135.00, 130.00, 125.00, 138.00, 132.00, 128.00, 122.00, 16.00, 0.00, 80.00, 92.80);
INSERT INTO SAVProducto (Codigo, Nombre, Modelo, Unidad, Existencia, ProductoVenta, Auxiliar3A, MonedaPrecio, Precio, Precio2, Precio3, Precio4, Precio5, Precio2L, Precio3L, Precio4L, Precio5L, PorcIva, IepsPorc, Costo, CostoImp) VALUES ('P099', 'PINZA DE PRESION DESCONTINUADA', 'PP-10', 'PZA', 7, 0, 'SI', 'PESOS', 210.00, 200.00, 195.00, 190.00, 185.00, 198.00, 192.00, 188.00, 182.00, 16.00, 0.00, 120.00, 139.20);
INSERT INTO SAVPedC (NumPed, Cliente, ClienteNombre, Fecha, Vendedor, Procesada, FechaAlta, Estatus, SubTotal1, Iva, Total, Descuento, Referencia, Comentario, Moneda, Paridad, Tipo, TotalLetra, SubTotal2, Requisicion, ViaEmbarque, OrdCompra, Condiciones, FacturarA, EnviarA, Ciudad, Estado, Capturo, Comisionable, RFC, ListaPrecios, Impresiones, Articulos, FechaAltaHora, Contacto, ClienteProv, Contrato, ReferenciaEspecial, LAB, TiempoEntrega, Partidas, PartidasMovInv, PagadoMonto, Mensajeria, MensajeriaGuia, MensajeriaGenera, TipoFactura, TipoPedido, Autorizado, DescuentoIncluido, NumPersonas, Entregar, EntregarLugar, Recibe, Observaciones, Plazo, Email, Cerrado, Entregado, Ieps, CreditoDisponible, Revisado, Solicitado, Seleccionado, Afectacion, AlmacenApartado, Envio, TipoEnvio, EmbarqueUnidad, AutorizadoFecha, AutorizadoHora, AutorizadoVendedor, ProcesadaFecha, ProcesadaHora, ProcesadaCapturo) VALUES (1001, 'C001', 'ABARROTES LA ESPERANZA SA DE CV', '2025-03-03', 'VEND01', 1, '2025-03-03', 'FACTURADO', 430.0000, 68.8000, 498.8000, 0, 'REF-1001', 'PEDIDO DE MUESTRA', 'PESOS', 17.50, 'CREDITO', 'CUATROCIENTOS NOVENTA Y OCHO PESOS 80/100 M.N.', 430.0000, '', 'TERRESTRE', 'OC-1001', 'CREDITO', 'ABARROTES LA ESPERANZA SA DE CV, AV. JUAREZ 100, CENTRO, MONTERREY, NUEVO LEON, CP 64000', 'ABARROTES LA ESPERANZA SA DE CV, AV. JUAREZ 100, CENTRO, MONTERREY, NUEVO LEON, CP 64000', 'MONTERREY', 'NUEVO LEON', 'VEND01', 1, 'AES010101AB1', 'PRECIO PUBLICO', 0, 110, '2025-03-03 10:15:00', 'ROSA MARTINEZ', 'PRV-0001', 'CTO-2025-01', '', 'DOMICILIO', '3 DIAS', 2, 0, 0, 'PAQUETEXPRESS', '', 1, 'NORMAL', 'NORMAL', 1, 0, '', 'ROSA MARTINEZ', 'ALMACEN DEL CLIENTE', 'ROSA MARTINEZ', '', 30, 'comprasc001@ejemplo.com.mx', 0, 0, 0.0000, 1, 0, 0, 0, 'TIENDA', 'NA', 'NA', 'NA', 'NA', '2025-03-03', '2025-03-03 12:00:00', 'ADMIN', '2025-03-03', '2025-03-03 16:30:00', 'ADMIN');
INSERT INTO SAVPedD (NumPed, Producto, Talla, Nombre, Cliente, Cantidad, Costo, CostoImp, PorcDesc, PorcIva, Unidad, Unidad2Valor, Precio, Servicio, Registro1, ControlTalla, Facturado, Pendiente, PorcDesc2, Comisionable, Cancelado, Modelo, CantidadMR, Orden, CantidadPiezas, IEPSPorc, Pedimento, CantidadSolicitado, CantidadPiezasSolicitado, TipoIva, Embarcado, PendienteEmb) VALUES (1001, 'P001', '', 'TORNILLO HEXAGONAL 1/4 X 1 PULG', 'C001', 100, 1.50, 1.74, 0, 16.00, 'PZA', 1, 2.5000, 0, 1, 0, 100, 0, 0, 1, 0, 'TH-14', 0, 1, 0, 0.00, 0, 0, 0, 0, 0, 0);
INSERT INTO SAVPedD (NumPed, Producto, Talla, Nombre, Cliente, Cantidad, Costo, CostoImp, PorcDesc, PorcIva, Unidad, Unidad2Valor, Precio, Servicio, Registro1, ControlTalla, Facturado, Pendiente, PorcDesc2, Comisionable, Cancelado, Modelo, CantidadMR, Orden, CantidadPiezas, IEPSPorc, Pedimento, CantidadSolicitado, CantidadPiezasSolicitado, TipoIva, Embarcado, PendienteEmb) VALUES (1001, 'P003', '', 'CINTA AISLANTE NEGRA 19 MM', 'C001', 10, 9.00, 10.44, 0, 16.00, 'PZA', 1, 18.0000, 0, 1, 0, 10, 0, 0, 1, 0, 'CA-19', 0, 2, 0, 0.00, 0, 0, 0, 0, 0, 0);
INSERT INTO SAVPedC (NumPed, Cliente, ClienteNombre, Fecha, Vendedor, Procesada, FechaAlta, Estatus, SubTotal1, Iva, Total, Descuento, Referencia, Comentario, Moneda, Paridad, Tipo, TotalLetra, SubTotal2, Requisicion, ViaEmbarque, OrdCompra, Condiciones, FacturarA, EnviarA, Ciudad, Estado, Capturo, Comisionable, RFC, ListaPrecios, Impresiones, Articulos, FechaAltaHora, Contacto, ClienteProv, Contrato, ReferenciaEspecial, LAB, TiempoEntrega, Partidas, PartidasMovInv, PagadoMonto, Mensajeria, MensajeriaGuia, MensajeriaGenera, TipoFactura, TipoPedido, Autorizado, DescuentoIncluido, NumPersonas, Entregar, EntregarLugar, Recibe, Observaciones, Plazo, Email, Cerrado, Entregado, Ieps, CreditoDisponible, Revisado, Solicitado, Seleccionado, Afectacion, AlmacenApartado, Envio, TipoEnvio, EmbarqueUnidad) VALUES (1002, 'C002', 'FERRETERIA EL CLAVO SA DE CV', '2025-04-04', 'VEND02', 0, '2025-04-04', 'NP', 8007.5000, 1288.4960, 9341.5960, 0, 'REF-1002', 'PEDIDO DE MUESTRA', 'PESOS', 17.50, 'CREDITO', 'NUEVE MIL TRESCIENTOS CUARENTA Y UN PESOS 60/100 M.N.', 8007.5000, '', 'TERRESTRE', 'OC-1002', 'CREDITO', 'FERRETERIA EL CLAVO SA DE CV, BLVD. V. CARRANZA 2500, SALTILLO, COAHUILA, CP 25000', 'FERRETERIA EL CLAVO SA DE CV, BLVD. V. CARRANZA 2500, SALTILLO, COAHUILA, CP 25000', 'SALTILLO', 'COAHUILA', 'ADMIN', 1, 'FCL020202CD2', 'MAYOREO', 0, 11, '2025-04-04 10:15:00', 'PEDRO SANCHEZ', 'PRV-0002', '', '', 'DOMICILIO', '3 DIAS', 2, 0, 0, 'ESTAFETA', '', 1, 'NORMAL', 'NORMAL', 0, 0, '', 'PEDRO SANCHEZ', 'ALMACEN DEL CLIENTE', 'PEDRO SANCHEZ', '', 15, 'comprasc002@ejemplo.com.mx', 0, 0, 45.6000, 0, 0, 0, 0, 'TIENDA', 'NA', 'NA', 'NA', 'NA');
INSERT INTO SAVPedD (NumPed, Producto, Talla, Nombre, Cliente, Cantidad, Costo, CostoImp, PorcDesc, PorcIva, Unidad, Unidad2Valor, Precio, Servicio, Registro1, ControlTalla, Facturado, Pendiente, PorcDesc2, Comisionable, Cancelado, Modelo, CantidadMR, Orden, CantidadPiezas, IEPSPorc, Pedimento, CantidadSolicitado, CantidadPiezasSolicitado, TipoIva, Embarcado, PendienteEmb) VALUES (1002, 'P002', '', 'TALADRO INALAMBRICO 18V', 'C002', 5, 60.00, 69.60, 0, 16.00, 'PZA', 1, 1487.5000, 0, 1, 0, 0, 5, 0, 1, 0, 'TI-18V', 0, 1, 0, 0.00, 0, 0, 0, 0, 0, 0);
INSERT INTO SAVPedD (NumPed, Producto, Talla, Nombre, Cliente, Cantidad, Costo, CostoImp, PorcDesc, PorcIva, Unidad, Unidad2Valor, Precio, Servicio, Registro1, ControlTalla, Facturado, Pendiente, PorcDesc2, Comisionable, Cancelado, Modelo, CantidadMR, Orden, CantidadPiezas, IEPSPorc, Pedimento, CantidadSolicitado, CantidadPiezasSolicitado, TipoIva, Embarcado, PendienteEmb) VALUES (1002, 'P004', '', 'ACEITE LUBRICANTE MULTIUSOS 1 L', 'C002', 6, 60.00, 69.60, 0, 16.00, 'LT', 1, 95.0000, 0, 1, 0, 0, 6, 0, 1, 0, 'AL-1000', 0, 2, 0, 8.00, 0, 0, 0, 0, 0, 0);
INSERT INTO SAVPedC (NumPed, Cliente, ClienteNombre, Fecha, Vendedor, Procesada, FechaAlta, Estatus, SubTotal1, Iva, Total, Descuento, Referencia, Comentario, Moneda, Paridad, Tipo, TotalLetra, SubTotal2, Requisicion, ViaEmbarque, OrdCompra, Condiciones, FacturarA, EnviarA, Ciudad, Estado, Capturo, Comisionable, RFC, ListaPrecios, Impresiones, Articulos, FechaAltaHora, Contacto, ClienteProv, Contrato, ReferenciaEspecial, LAB, TiempoEntrega, Partidas, PartidasMovInv, PagadoMonto, Mensajeria, MensajeriaGuia, MensajeriaGenera, TipoFactura, TipoPedido, Autorizado, DescuentoIncluido, NumPersonas, Entregar, EntregarLugar, Recibe, Observaciones, Plazo, Email, Cerrado, Entregado, Ieps, CreditoDisponible, Revisado, Solicitado, Seleccionado, Afectacion, AlmacenApartado, Envio, TipoEnvio, EmbarqueUnidad) VALUES (1003, 'C003', 'DISTRIBUIDORA DEL NORTE SA DE CV', '2025-05-05', 'VEND01', 0, '2025-05-05', 'NP', 322.0000, 51.5200, 373.5200, 0, 'REF-1003', 'PEDIDO DE MUESTRA', 'DOLARES', 17.50, 'CREDITO', 'TRESCIENTOS SETENTA Y TRES DOLARES 52/100 USD', 322.0000, '', 'TERRESTRE', 'OC-1003', 'CREDITO', 'DISTRIBUIDORA DEL NORTE SA DE CV, AV. TECNOLOGICO 3000, CHIHUAHUA, CHIHUAHUA, CP 31000', 'DISTRIBUIDORA DEL NORTE SA DE CV, AV. TECNOLOGICO 3000, CHIHUAHUA, CHIHUAHUA, CP 31000', 'CHIHUAHUA', 'CHIHUAHUA', 'VEND01', 0, 'DNO030303EF3', 'DISTRIBUIDOR', 0, 3, '2025-05-05 10:15:00', 'LAURA GONZALEZ', '', 'CTO-2025-03', '', 'DOMICILIO', '3 DIAS', 2, 0, 0, 'DHL', '', 1, 'NORMAL', 'NORMAL', 0, 0, '', 'LAURA GONZALEZ', 'ALMACEN DEL CLIENTE', 'LAURA GONZALEZ', '', 45, 'comprasc003@ejemplo.com.mx', 0, 0, 0.0000, 1, 0, 0, 0, 'TIENDA', 'NA', 'NA', 'NA', 'NA');
INSERT INTO SAVPedD (NumPed, Producto, Talla, Nombre, Cliente, Cantidad, Costo, CostoImp, PorcDesc, PorcIva, Unidad, Unidad2Valor, Precio, Servicio, Registro1, ControlTalla, Facturado, Pendiente, PorcDesc2, Comisionable, Cancelado, Modelo, CantidadMR, Orden, CantidadPiezas, IEPSPorc, Pedimento, CantidadSolicitado, CantidadPiezasSolicitado, TipoIva, Embarcado, PendienteEmb) VALUES (1003, 'P005', '', 'ESMERILADORA ANGULAR 4 1/2 PULG', 'C003', 2, 90.00, 104.40, 0, 16.00, 'PZA', 1, 120.0000, 0, 1, 0, 0, 2, 0, 1, 0, 'EA-450', 0, 1, 0, 0.00, 0, 0, 0, 0, 0, 0);
INSERT INTO SAVPedD (NumPed, Producto, Talla, Nombre, Cliente, Cantidad, Costo, CostoImp, PorcDesc, PorcIva, Unidad, Unidad2Valor, Precio, Servicio, Registro1, ControlTalla, Facturado, Pendiente, PorcDesc2, Comisionable, Cancelado, Modelo, CantidadMR, Orden, CantidadPiezas, IEPSPorc, Pedimento, CantidadSolicitado, CantidadPiezasSolicitado, TipoIva, Embarcado, PendienteEmb) VALUES (1003, 'P002', '', 'TALADRO INALAMBRICO 18V', 'C003', 1, 60.00, 69.60, 0, 16.00, 'PZA', 1, 82.0000, 0, 1, 0, 0, 1, 0, 1, 0, 'TI-18V', 0, 2, 0, 0.00, 0, 0, 0, 0, 0, 0);
INSERT INTO SAVFactC (Serie, NumFac, NumPed, Cliente, ClienteNombre, Fecha, Vendedor, Procesada, FechaAlta, UltimoCambio, Estatus, SubTotal1, Iva, Total, Descuento, Pagado, Referencia, Comentario, Moneda, Paridad, Tipo, Plazo, TotalLetra, SubTotal2, Requisicion, ViaEmbarque, OrdCompra, Condiciones, FacturarA, EnviarA, Ciudad, Estado, NCredito, Saldo, Capturo, CapturoCambio, Comisionable, RFC, ListaPrecios, Impresiones, Articulos, FechaAltaHora, UltimoCambioHora, ClienteProv, Contrato, ReferenciaEspecial, LAB, TiempoEntrega, Partidas, PartidasMovInv, ProcesadaFecha, ProcesadaHora, Mensajeria, MensajeriaGuia, SubTotal1Comisionable, IvaComisionable, TotalComisionable, MensajeriaGenera, TipoFactura, TotalCosto, DescuentoIncluido, RelacionVenta, IntContable, CancelacionRV, ProcesadaCapturo, MensajeriaDestino, MensajeriaFactura, MensajeriaColonia, MensajeriaCosto, Entregar, EntregarLugar, Recibe, NumFacFolio, DoctorComisionable, SerieCFD, FacturaCFD, TotalCostoRec, Sucursal) VALUES ('A', 501, 1001, 'C001', 'ABARROTES LA ESPERANZA SA DE CV', '2025-03-03', 'VEND01', 1, '2025-03-03', '2025-03-03', 'VIGENTE', 430.0000, 68.8000, 498.8000, 0, 0, 'REF-1001', 'FACTURA DE MUESTRA', 'PESOS', 17.50, 'CREDITO', 30, 'CUATROCIENTOS NOVENTA Y OCHO PESOS 80/100 M.N.', 430.0000, '', 'TERRESTRE', 'OC-1001', 'CREDITO', 'ABARROTES LA ESPERANZA SA DE CV, AV. JUAREZ 100, CENTRO, MONTERREY, NUEVO LEON, CP 64000', 'ABARROTES LA ESPERANZA SA DE CV, AV. JUAREZ 100, CENTRO, MONTERREY, NUEVO LEON, CP 64000', 'MONTERREY', 'NUEVO LEON', 0, 498.8000, 'ADMIN', 'ADMIN', 1, 'AES010101AB1', 'PRECIO PUBLICO', 1, 110, '2025-03-03 16:30:00', '2025-03-03 16:30:00', 'PRV-0001', 'CTO-2025-01', '', 'DOMICILIO', '3 DIAS', 2, 2, '2025-03-03', '2025-03-03 16:30:00', 'PAQUETEXPRESS', 'PX123456789', 430.0000, 68.8000, 498.8000, 1, 'NORMAL', 240.00, 0, 0, 0, 0, 'ADMIN', 'MONTERREY', '', 'CENTRO', 150.00, 'ROSA MARTINEZ', 'ALMACEN DEL CLIENTE', 'ROSA MARTINEZ', 501, 0, 'FA', 501, 240.00, 1);
INSERT INTO SAVFactD (Serie, NumFac, Producto, Talla, Nombre, Cliente, Cantidad, Costo, CostoImp, PorcDesc, PorcIva, NumPed, Unidad, Unidad2Valor, Precio, Servicio, Registro1, ControlTalla, PorcDesc2, Comisionable, Modelo, Orden, Pedimento, CantidadPiezas, ComplementoIva) VALUES ('A', 501, 'P001', '', 'TORNILLO HEXAGONAL 1/4 X 1 PULG', 'C001', 100, 1.50, 1.74, 0, 16.00, 1001, 'PZA', 1, 2.5000, 0, 1, 0, 0, 1, 'TH-14', 1, 0, 0, 0);
INSERT INTO SAVFactD (Serie, NumFac, Producto, Talla, Nombre, Cliente, Cantidad, Costo, CostoImp, PorcDesc, PorcIva, NumPed, Unidad, Unidad2Valor, Precio, Servicio, Registro1, ControlTalla, PorcDesc2, Comisionable, Modelo, Orden, Pedimento, CantidadPiezas, ComplementoIva) VALUES ('A', 501, 'P003', '', 'CINTA AISLANTE NEGRA 19 MM', 'C001', 10, 9.00, 10.44, 0, 16.00, 1001, 'PZA', 1, 18.0000, 0, 1, 0, 0, 1, 'CA-19', 2, 0, 0, 0);
INSERT INTO SAVFactCFD (Serie, NumFac, SerieCFD, FacturaCFD, CFDXML, NombreCFD) VALUES ('A', 501, 'FA', 501, '<?xml version="1.0" encoding="UTF-8"?><cfdi:Comprobante xmlns:cfdi="http://www.sat.gob.mx/cfd/3" Version="3.3" Serie="FA" Folio="501" Fecha="2025-03-03T16:30:00" SubTotal="430.00" Moneda="MXN" Total="498.80" TipoDeComprobante="I" LugarExpedicion="64000"><cfdi:Emisor Rfc="EKU9003173C9" Nombre="EMPRESA DE MUESTRA SA DE CV" RegimenFiscal="601"/><cfdi:Receptor Rfc="AES010101AB1" Nombre="ABARROTES LA ESPERANZA SA DE CV" UsoCFDI="G01"/><cfdi:Conceptos><cfdi:Concepto ClaveProdServ="31161500" NoIdentificacion="P001" Cantidad="100" ClaveUnidad="H87" Descripcion="TORNILLO HEXAGONAL 1/4 X 1 PULG" ValorUnitario="2.50" Importe="250.00"/><cfdi:Concepto ClaveProdServ="31201500" NoIdentificacion="P003" Cantidad="10" ClaveUnidad="H87" Descripcion="CINTA AISLANTE NEGRA 19 MM" ValorUnitario="18.00" Importe="180.00"/></cfdi:Conceptos><cfdi:Impuestos TotalImpuestosTrasladados="68.80"/></cfdi:Comprobante>', 'FA501.pdf');
