-- Schema and seed of the program's database; the build turns it into Incidencias.db.
CREATE TABLE configuracion (disco TEXT, procesador TEXT, idioma TEXT, fecha_hasta DATE);
INSERT INTO configuracion VALUES ('DISCO1', 'CPU1', NULL, NULL);

CREATE TABLE usuarios (id INTEGER PRIMARY KEY, nombre TEXT, apellidos TEXT);
INSERT INTO usuarios VALUES (1, 'Ana', 'García López');
INSERT INTO usuarios VALUES (2, 'Luis', 'Martín Pérez');

CREATE TABLE incidencias (id INTEGER PRIMARY KEY, fecha DATE, hora DATETIME, descripcion TEXT, usuario INTEGER,
  campo1 TEXT, anterior1 TEXT, nuevo1 TEXT, campo2 TEXT, anterior2 TEXT, nuevo2 TEXT,
  campo3 TEXT, anterior3 TEXT, nuevo3 TEXT, observacion TEXT);
INSERT INTO incidencias VALUES (1, '2026-12-01', '2026-12-01 09:15:00', 'Cambio de datos de un cliente', 1,
  'Teléfono', '912345678', '913456789', 'Correo', 'ana@ejemplo.es', 'ana.garcia@ejemplo.es', 'Ciudad', 'Madrid', 'Toledo', 'Pedido por el cliente');
INSERT INTO incidencias VALUES (2, '2026-12-03', '2026-12-03 17:40:00', 'Cierre de caja', NULL,
  NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);
INSERT INTO incidencias VALUES (3, '2026-12-10', '2026-12-10 11:05:00', 'Cambio de precio', 2,
  'Precio', '10,50', '11,00', NULL, NULL, NULL, NULL, NULL, NULL, 'Subida de tarifa');
INSERT INTO incidencias VALUES (4, '2027-01-15', '2027-01-15 08:00:00', 'Alta de proveedor', 0,
  'Proveedor', '', 'Frutas Sur', NULL, NULL, NULL, NULL, NULL, NULL, NULL);

-- Form size per machine (Redimensionar) and colour palette per form (Colorear).
CREATE TABLE dimensiones (disco TEXT, procesador TEXT, ancho REAL, alto REAL);
CREATE TABLE colores (disco TEXT, procesador TEXT, clave TEXT, indice INTEGER);

-- Control texts per language (Idiomas); Spanish is the forms' own.
CREATE TABLE traducciones (idioma TEXT, formulario TEXT, control TEXT, texto TEXT);
INSERT INTO traducciones VALUES
  ('English', 'frm_Incidencias', 'cmdMostrarIncidencias', 'Show incidents'),
  ('English', 'frm_Incidencias', 'cmd_Ayuda', 'Help'),
  ('English', 'frm_Incidencias', 'cmdAyudaHtml', 'Web help'),
  ('English', 'frm_Incidencias', 'cmd_Salir', 'Exit'),
  ('English', 'frm_Incidencias', 'Label24', 'Recorded incidents (click to choose the dates)'),
  ('English', 'frm_Incidencias', 'Label3', 'Choose the dates'),
  ('English', 'frm_Incidencias', 'Label4', 'From'),
  ('English', 'frm_Incidencias', 'Label5', 'To'),
  ('English', 'frm_Incidencias', 'Label1', 'Detail'),
  ('English', 'frm_Incidencias', 'Label6', 'Date'),
  ('English', 'frm_Incidencias', 'Label2', 'Time'),
  ('English', 'frm_Incidencias', 'Label7', 'Description'),
  ('English', 'frm_Incidencias', 'Label8', 'Who'),
  ('English', 'frm_Incidencias', 'Label11', 'Remarks'),
  ('English', 'frm_Incidencias', 'Label9', 'Before'),
  ('English', 'frm_Incidencias', 'Label10', 'After'),
  ('English', 'frm_Incidencias', 'Label13', 'Before'),
  ('English', 'frm_Incidencias', 'Label14', 'After'),
  ('English', 'frm_Incidencias', 'Label16', 'Before'),
  ('English', 'frm_Incidencias', 'Label17', 'After'),
  ('English', 'frm_Incidencias', 'LblInfo_Zoom1', 'Smaller'),
  ('English', 'frm_Incidencias', 'LblInfo_Zoom2', 'Colours'),
  ('English', 'frm_Incidencias', 'lblInfo_bandera', 'Language');
