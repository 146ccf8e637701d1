-- The data file the user picks (an SQLite file with the .mdb ending, see README).
-- Make it with: sqlite3 Datos.mdb < sql/datos.sql

-- Payment methods (FormasPago). Color: the decimal text of Color.ToArgb (negative) or an OLE
-- colour (blue-green-red, so 255 is red); Imagen: a file in the Imagenes folder beside the program.
-- A deleted one keeps its row with Eliminado = 1 and can be restored.
CREATE TABLE FormasPago (Codigo INTEGER NOT NULL, Nombre TEXT NOT NULL, Imagen TEXT DEFAULT '',
  Color TEXT DEFAULT '', Activo INTEGER DEFAULT 1, Eliminado INTEGER DEFAULT 0);
INSERT INTO FormasPago (Codigo, Nombre, Imagen, Color, Activo) VALUES
  (1, 'EFECTIVO', '', '-16744448', 1),
  (2, 'TARJETA', '', '255', 1),
  (3, 'CHEQUE', '', '', 1),
  (5, 'VALE', '', '-256', 1);

CREATE TABLE Del_config (LeerCodigoBarras INTEGER, CodigoBarras INTEGER, Modificar INTEGER,
  RestriccionAcceso BOOLEAN);
INSERT INTO Del_config VALUES (0, 0, 1, 1);

CREATE TABLE Del_Personalizar (UsarRatonTactil BOOLEAN, PasarAMayusculas TEXT);
INSERT INTO Del_Personalizar VALUES (0, 'N');

-- This computer's code, found by its registration (user followed by key).
CREATE TABLE Dsd (Dsd_codigo INTEGER, Dsd_registro TEXT);
INSERT INTO Dsd VALUES (1, 'demo0000');

-- Route suggested for data migration; empty: no route is suggested.
CREATE TABLE LM_Migracion (Ruta TEXT, RutaMigracion TEXT);

-- Row 0 names the language of the texts.
CREATE TABLE ConfiguracionMoneda (Identificador INTEGER, Descripcion TEXT);
INSERT INTO ConfiguracionMoneda VALUES (0, 'ES');

-- Utilidades (stand-in library, stubs/Utilidades).
-- Colour scheme (0..3) kept per form key by Colorear.AumentarIndicecol; no row: scheme 0.
CREATE TABLE Colores (Clave TEXT PRIMARY KEY, Indice INTEGER NOT NULL);
-- Forms that don't let the user edit (Modificar = 0); a form without a row may edit.
CREATE TABLE Restricciones (Formulario TEXT, Modificar INTEGER);
-- Texts by language (ConfiguracionMoneda row 0), form Name and control Name (the form's own
-- text: Control = form Name). A control without a row keeps its own text.
CREATE TABLE Idiomas (Idioma TEXT, Formulario TEXT, Control TEXT, Texto TEXT);
INSERT INTO Idiomas VALUES
  ('ES', 'frm_Principal', 'frm_Principal', 'Formas de pago'),
  ('ES', 'frm_Principal', 'Label4', 'Mostrar los botones con:');
-- Licence stand-in: date (yyyy-MM-dd) of the first demo check on this file; written by it.
CREATE TABLE Licencia (PrimeraComprobacion TEXT);

-- App (PermisosUsuarios)
-- Self-checkout cash machines: a row for IdTipo 0 (CashDro) or 1 (CashKeeper) switches it on.
CREATE TABLE Permisos1 (IdTipo INTEGER, Probado INTEGER, Avisado INTEGER, Lanzado INTEGER);
INSERT INTO Permisos1 VALUES (0, 1, 1, 1);
-- Screens (and buttons) each role may use: a checked node of frmPermisos' tree, whose Tag is
-- "Libreria|Formulario|Boton" (the part, the form's Name, the button's Name; empty: whole form).
CREATE TABLE Permisos (Rol TEXT, Libreria TEXT, Formulario TEXT, Boton TEXT);
INSERT INTO Permisos VALUES ('admin', 'FormasPago', 'frm_Principal', '');
-- frmPermisos' switches per role: Opcion is the switch's Name, Valor 1 (on) or 0 (off).
CREATE TABLE OpcionesRol (Rol TEXT, Opcion TEXT, Valor INTEGER);
INSERT INTO OpcionesRol VALUES ('admin', 'BtnOnOffPrecioLupa', 1), ('admin', 'BtnOnOffStockMinimo', 1);
-- Users: password, its reminder and the two answers that show the reminder (start: App.exe demo admin).
CREATE TABLE Empleados (Usuario TEXT, Clave TEXT, Recordatorio TEXT, ApellidoMadre TEXT, FechaNacimiento DATETIME);
INSERT INTO Empleados VALUES ('demo', '1234', 'Los cuatro primeros números', 'García', '1980-05-17');
INSERT INTO Idiomas VALUES
  ('ES', 'frmPermisosAutocobro', 'frmPermisosAutocobro', 'Permisos de autocobro'),
  ('ES', 'frmPermisosAutocobro', 'lblTitulo', 'Permisos de autocobro'),
  ('ES', 'frmPermisosAutocobro', 'Label3', 'Cajones automáticos de cobro'),
  ('ES', 'frmPermisosAutocobro', 'Label1', 'Cajón'),
  ('ES', 'frmPermisosAutocobro', 'Label2', 'Activo'),
  ('ES', 'frmPermisosAutocobro', 'lblEmpresa', 'Fabricante'),
  ('ES', 'frmPermisosAutocobro', 'Label5', 'CashDro'),
  ('ES', 'frmPermisosAutocobro', 'Label12', 'Reciclador de efectivo'),
  ('ES', 'frmPermisosAutocobro', 'Label4', 'CashKeeper'),
  ('ES', 'frmPermisosAutocobro', 'Label6', 'https://www.cashdro.com'),
  ('ES', 'frmPermisosAutocobro', 'Label8', 'https://www.cashkeeper.es'),
  ('ES', 'frmPermisosAutocobro', 'Label10', 'Al apagar un cajón se enciende el otro.'),
  ('ES', 'frmPermisosAutocobro', 'Label7', 'Los cambios se guardan al momento.'),
  ('ES', 'frmPermisosAutocobro', 'cmd_Salir', 'Salir'),
  ('ES', 'frmPermisosAutocobro', 'LblInfo_Zoom1', 'Reducir'),
  ('ES', 'frmPermisosAutocobro', 'LblInfo_Zoom2', 'Colores'),
  ('ES', 'frmPermisosAutocobro', 'lblInfo_bandera', 'Configuración regional');
