-- The program's database on PostgreSQL, in place of the Access file Datos\Datos.mdb.
-- The form writes subfamilies to TbSubFamilia and reads them through the views below.

-- Access joins text with +, as the form's SQL does.
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);

CREATE TABLE TbSubFamilia (cod_subfamilia integer, nombre text, nom_imagen text, ncajas integer, numero_caja integer,
    pertenece_caja integer, numero_caja_principal integer, tipo integer, cod_producto integer);
CREATE TABLE TbFamilia (cod_producto integer, nombre text, punto_venta text, codteclas integer, tipo integer,
    tipo_ingrediente integer, ventas integer, nom_imagen text, ncajas integer, numero_caja integer, pertenece_caja integer,
    numero_caja_principal integer, des_icono integer, img_icono integer, tipoteclado integer, teclado integer,
    en_carta integer, orden integer);
CREATE TABLE TbFamiliaEspecial (id_especial integer, cod_producto integer, tipo integer);
CREATE TABLE Familias (Codigo_Familia integer, Nombre_Familia text);
CREATE TABLE Productos (codigo_producto integer, texto_boton text, Codigobarras_Producto text, Precio numeric,
    Activo integer, Codigo_subfamilia integer, Imagen_Producto text, Color_Boton integer);
CREATE TABLE Productos_Incluidos (Codigo_Producto integer, Producto_Incluido integer);
CREATE TABLE TbIdioma (Qidioma text);
CREATE TABLE Licencia (Disco text, Procesador text);
-- Colour scheme (UtilidadesNet.ColorearNet): elemento is FondoBoton, Padre, Hijo, Resalto, MarcoBoton,
-- Letra, TextBox, Foco, Barras or Zoom2; color an ARGB integer.
CREATE TABLE Colores (disco text, procesador text, clave text, elemento text, color integer);
-- Translations (UtilidadesNet.IdiomasNet): a control's text and its translation into idioma.
CREATE TABLE Traducciones (idioma text, texto text, traduccion text);

CREATE VIEW TbCodigosFamilias AS
    SELECT cod_subfamilia AS codigo, nombre AS descripcion, ncajas AS Cposicionenpantalla, nom_imagen AS imgbotonpantalla,
        -2 AS Xfamilia, text 'SubFamilias' AS ValorEs, numero_caja_principal AS desnumerica, pertenece_caja AS codsuperior
    FROM TbSubFamilia;
CREATE VIEW TbCodTiendas AS SELECT cod_subfamilia AS codfam FROM TbSubFamilia;
CREATE VIEW Subfamilias AS
    SELECT cod_subfamilia AS Codigo_Subfamilia, ncajas AS Color_SubFamilia, nom_imagen AS Imagen_SubFamilia,
        numero_caja AS MostrarCajaSi, nombre AS Texto_Boton, ncajas AS PosicionPantalla,
        numero_caja_principal AS DescripcionNumerica, pertenece_caja AS Codigo_Familia
    FROM TbSubFamilia;
