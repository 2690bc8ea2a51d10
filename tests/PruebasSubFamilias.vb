Imports UtilidadesNet

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The jobs of the SUBFAMILIAS form, through the form as the start makes it, then the rules they
' rest on. Each test writes its own data.
Public Class PruebasSubFamilias

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the tables are truncated and the sample rows
    ''' are written again before every test. The tests share one database and would otherwise see
    ''' each other's rows.
    ''' </summary>
    Public Sub New()
        DatosDeEjemplo()
    End Sub

    ''' <summary>
    ''' Botones finds only the buttons the panel holds now. On a paged panel, these are the texts of
    ''' the page on show, in panel order.
    ''' </summary>
    Private Shared Function Textos(panel As PanelTactil2017.PanelTactil) As String()
        Return Botones(panel).Select(Function(b) b.TextoBoton).ToArray()
    End Function

    ''' <summary>
    ''' The columns are read in lower case because PostgreSQL folds unquoted names, so
    ''' Codigo_Producto as written by Insert_BD_Local comes back as codigo_producto. Duplicate rows
    ''' give duplicate codes, which some tests count.
    ''' </summary>
    Private Shared Function Incluidos(producto As Integer) As Integer()
        Return Filas("Productos_Incluidos").Where(Function(r) r("codigo_producto") = producto).Select(Function(r) CInt(r("producto_incluido"))).ToArray()
    End Function

    ''' <summary>
    ''' Column 1 holds the product's text, and the trim drops any padding. The grid's row for new
    ''' entries is skipped, as it holds no product.
    ''' </summary>
    Private Shared Function FilasDeLaLista(f As frmPrincipal) As String()
        Return f.grid_productos.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(1).Value.ToString().Trim()).ToArray()
    End Function

    <Fact>
    Sub Al_arrancar_muestra_las_subfamilias_y_los_datos_de_la_primera()
        ' Both subfamilies are set to family 7 while family 1 comes first. The label must
        ' therefore come from matching code 7, not from the first family row.
        bd.Insert_BD_Local("Familias", "Codigo_Familia=1|Nombre_Familia=Otros|", "", False, "")
        bd.Insert_BD_Local("Familias", "Codigo_Familia=7|Nombre_Familia=Bebidas|", "", False, "")
        bd.GrabacionBD("UPDATE TbSubFamilia SET pertenece_caja = 7")
        Using f = Abrir()
            Assert.Equal("Bebidas", f.lb_tipofamilia.Text)
            Assert.Equal({"Cafes", "Refrescos"}, Textos(f.PanelTactil_subfamilias))
            ' The first subfamily, Cafes, is on show: its ncajas 3 goes to the position box and
            ' its numero_caja_principal 11 to the numeric description.
            Assert.Equal({"Cafes", "3", "11"}, {f.txt_nombresubfamilia.Text, f.txt_posicionpantalla.Text, f.txt_descripcionnumerica.Text})
            Assert.Equal(Color.FromArgb(255, 0, 0, 3), f.bt_colorsubfamilia.BackColor)
            Assert.True(f.Check_mostrarcaja_si.Checked)
            ' Cafes has cod_producto 101, and Productos_Incluidos gives 101 only product 500,
            ' Cortado. Solo (502) has Codigo_subfamilia 1 yet is expected absent, so the panel
            ' goes by the inclusions.
            Assert.Equal({"Cortado"}, Textos(f.PanelTactil_productos))
        End Using
    End Sub

    <Fact>
    Sub Pulsar_una_subfamilia_muestra_sus_datos_y_sus_productos()
        Using f = Abrir()
            ' Index 1 is Refrescos, the second subfamily in panel order.
            Pulsar(Botones(f.PanelTactil_subfamilias)(1))
            ' These come from its row: ncajas 5 and numero_caja_principal 12. Through cod_producto
            ' 102 comes the included product 501, Cola. The box is expected checked although its
            ' numero_caja is 0.
            Assert.Equal({"Refrescos", "5", "12"}, {f.txt_nombresubfamilia.Text, f.txt_posicionpantalla.Text, f.txt_descripcionnumerica.Text})
            Assert.True(f.Check_mostrarcaja_si.Checked)
            Assert.Equal({"Cola"}, Textos(f.PanelTactil_productos))
        End Using
    End Sub

    <Fact>
    Sub Aceptar_una_subfamilia_nueva_la_graba_la_muestra_y_hace_parpadear_anadir()
        Using f = Abrir()
            ' The click on cmdnuevo throws NotSupportedException, so the test sets the private
            ' tipo_accion itself before filling the boxes.
            Assert.Throws(Of NotSupportedException)(Sub() f.cmdnuevo.PerformClick())
            Poner(f, "tipo_accion", "Nuevo_registro")
            f.txt_nombresubfamilia.Text = "Zumos"
            f.txt_posicionpantalla.Text = "7"
            f.Check_mostrarcaja_si.Checked = True
            f.bt_aceptar.PerformClick()
            Dim familia = Filas("TbFamilia").Single()
            ' No TbFamilia row existed, so the new code is 1. ncajas takes the position 7, and
            ' numero_caja takes 1 from the checked box.
            Assert.Equal({"1", "Zumos", "7", "1"}, {familia("cod_producto"), familia("nombre"), familia("ncajas"), familia("numero_caja")}.Select(Function(v) v.ToString()))
            Assert.Equal(1, Filas("TbFamiliaEspecial").Single()("cod_producto"))
            Dim nueva = Filas("TbSubFamilia").Single(Function(r) r("nombre") = "Zumos")
            ' cod_subfamilia 3 follows the highest existing code, 2. cod_producto 1 links the
            ' subfamily to the TbFamilia row just written.
            Assert.Equal({3, 7, 1, 3, 1}, {nueva("cod_subfamilia"), nueva("ncajas"), nueva("numero_caja"), nueva("numero_caja_principal"), nueva("cod_producto")}.Select(Function(v) CInt(v)))
            Assert.Equal({"Cafes", "Refrescos", "Zumos"}, Textos(f.PanelTactil_subfamilias))
            Assert.True(f.Timer1.Enabled)
            ' Esperar pumps messages so the form's timer can tick; after 1.3 seconds the
            ' add-products button is expected yellow.
            Esperar(1300)
            Assert.Equal(Color.Yellow, f.bt_anadir_productos.BackColor)
        End Using
    End Sub

    <Fact>
    Sub Aceptar_una_subfamilia_modificada_graba_la_elegida()
        ' Both subfamilies get a TbFamilia row and a TbFamiliaEspecial row with id_especial 5, so
        ' the results show which rows the save touched.
        bd.Insert_BD_Local("TbFamilia", "cod_producto=101|nombre=Cafes|", "", False, "")
        bd.Insert_BD_Local("TbFamilia", "cod_producto=102|nombre=Refrescos|", "", False, "")
        bd.Insert_BD_Local("TbFamiliaEspecial", "id_especial=5|cod_producto=101|", "", False, "")
        bd.Insert_BD_Local("TbFamiliaEspecial", "id_especial=5|cod_producto=102|", "", False, "")
        Using f = Abrir()
            Pulsar(Botones(f.PanelTactil_subfamilias)(1))
            Assert.Throws(Of NotSupportedException)(Sub() f.cmdmodificar.PerformClick())
            Poner(f, "tipo_accion", "Modificar_registro")
            f.txt_nombresubfamilia.Text = "Bebidas"
            ' cmdmodificar_Click stops at N before it shows Aceptar.
            f.bt_aceptar.Visible = True
            f.bt_aceptar.PerformClick()
            Assert.Equal({"Cafes", "Bebidas"}, Filas("TbSubFamilia").OrderBy(Function(r) r("cod_subfamilia")).Select(Function(r) r("nombre").ToString()))
            Assert.Equal({"Cafes", "Bebidas"}, Filas("TbFamilia").OrderBy(Function(r) r("cod_producto")).Select(Function(r) r("nombre").ToString()))
            ' Ordered by cod_producto, 101 keeps 5 and 102 (Refrescos, renamed Bebidas) gets 0, so
            ' only the chosen subfamily's rows change.
            Assert.Equal({5, 0}, Filas("TbFamiliaEspecial").OrderBy(Function(r) r("cod_producto")).Select(Function(r) CInt(r("id_especial"))))
            Assert.Equal({"Cafes", "Bebidas"}, Textos(f.PanelTactil_subfamilias))
        End Using
    End Sub

    <Fact>
    Sub Aceptar_sin_posicion_avisa_y_no_graba()
        Using f = Abrir()
            Assert.Throws(Of NotSupportedException)(Sub() f.cmdnuevo.PerformClick())
            Poner(f, "tipo_accion", "Nuevo_registro")
            f.txt_nombresubfamilia.Text = "Zumos"
            ' Dialogos answers each message box with OK and returns its text. Exactly the
            ' missing-position message is expected, and no row is written.
            Assert.Equal({Global.SubFamilias.My.Resources.faltaposicionparasubfamilia}, Dialogos(Sub() f.bt_aceptar.PerformClick()))
            Assert.Empty(Filas("TbFamilia"))
            Assert.Equal(2, Filas("TbSubFamilia").Count)
        End Using
    End Sub

    <Fact>
    Sub Cancelar_vuelve_a_la_lista_sin_grabar()
        Using f = Abrir()
            Assert.Throws(Of NotSupportedException)(Sub() f.cmdnuevo.PerformClick())
            f.txt_nombresubfamilia.Text = "Zumos"
            ' Cancel drops the typed name and shows the first subfamily, Cafes, again, with the
            ' list buttons back.
            f.bt_cancelar.PerformClick()
            Assert.Equal("Cafes", f.txt_nombresubfamilia.Text)
            Assert.True(f.cmdnuevo.Visible)
            Assert.False(f.bt_aceptar.Visible)
            Assert.Equal(2, Filas("TbSubFamilia").Count)
        End Using
    End Sub

    <Fact>
    Sub Eliminar_confirmado_quita_la_subfamilia_y_da_de_baja_sus_productos_y_cancelado_no()
        ' 102 is the Refrescos subfamily's own product row, and 503 names 102 as its
        ' Codigo_subfamilia.
        bd.Insert_BD_Local("Productos", "codigo_producto=102|texto_boton=Refrescos|Activo=0|", "", False, "")
        bd.Insert_BD_Local("Productos", "codigo_producto=503|texto_boton=Te|Activo=0|Codigo_subfamilia=102|", "", False, "")
        Using f = Abrir()
            Pulsar(Botones(f.PanelTactil_subfamilias)(1))
            ' Answering Cancel to the one question leaves both subfamilies in place.
            Assert.Equal(1, Dialogos(Sub() f.cmdeliminar.PerformClick(), DialogResult.Cancel).Count)
            Assert.Equal(2, Filas("TbSubFamilia").Count)
            ' When answered OK, the question names the subfamily, and the subfamily then leaves
            ' the panel.
            Assert.Contains("Refrescos", Dialogos(Sub() f.cmdeliminar.PerformClick()).Single())
            Assert.Equal({"Cafes"}, Textos(f.PanelTactil_subfamilias))
            ' The subfamily's own product and its products go inactive; 503, of subfamily 102, not.
            Assert.Equal({-1, 0, -1, 0, 0}, Filas("Productos").OrderBy(Function(r) r("codigo_producto")).Select(Function(r) CInt(r("activo"))))
            ' The inclusions of 102 are deleted, while those of Cafes (101) stay.
            Assert.Empty(Incluidos(102))
            Assert.Equal({500}, Incluidos(101))
        End Using
    End Sub

    <Fact>
    Sub Anadir_un_producto_desde_la_lista_y_otra_vez_el_mismo()
        Using f = Abrir()
            ' The add-products button opens the list panel.
            f.bt_anadir_productos.PerformClick()
            Assert.True(f.Panel_lista_producto.Visible)
            Dim fila = Array.IndexOf(FilasDeLaLista(f), "Solo")
            ' OnCellClick is protected, so Llamar raises it by reflection as a click on column 1
            ' of the Solo row.
            Dim clic As Action = Sub() Llamar(f.grid_productos, "OnCellClick", New DataGridViewCellEventArgs(1, fila))
            ' The first click writes the inclusion of 502 under 101 with no message, and Solo
            ' joins Cortado in the panel.
            Assert.Empty(Dialogos(clic))
            Assert.Equal({"Cortado", "Solo"}, Textos(f.PanelTactil_productos))
            ' A second click on the same product gives this message and writes nothing, so Cafes
            ' keeps one of each.
            Assert.Equal({"Ya existe dentro de la subfamilia"}, Dialogos(clic))
            Assert.Equal({500, 502}, Incluidos(101).OrderBy(Function(c) c))
            ' bt_salir1 closes the list and returns to the subfamily data.
            f.bt_salir1.PerformClick()
            Assert.False(f.Panel_lista_producto.Visible)
            Assert.True(f.Panel_datos_subfamilia.Visible)
        End Using
    End Sub

    <Fact>
    Sub Pulsar_un_producto_incluido_pide_confirmacion_y_lo_anade_otra_vez()
        Using f = Abrir()
            ' Cafes includes only Cortado, so the panel holds one button.
            Dim producto = Botones(f.PanelTactil_productos).Single()
            ' Pressing it asks a question. Cancel writes nothing, while OK writes a second 500
            ' row, so duplicate inclusions are allowed here.
            Assert.Single(Dialogos(Sub() Pulsar(producto), DialogResult.Cancel))
            Assert.Equal({500}, Incluidos(101))
            Assert.Single(Dialogos(Sub() Pulsar(producto)))
            Assert.Equal({500, 500}, Incluidos(101))
        End Using
    End Sub

    <Fact>
    Sub Pulsar_un_producto_de_una_subfamilia_que_incluye_mas_de_uno_lo_anade_sin_preguntar()
        ' Cafes now includes two products, 500 and 502. The 900 row has 101 on the included side.
        bd.Insert_BD_Local("Productos_Incluidos", "Codigo_Producto=101|Producto_Incluido=502|", "", False, "")
        bd.Insert_BD_Local("Productos_Incluidos", "Codigo_Producto=900|Producto_Incluido=101|", "", False, "")
        Using f = Abrir()
            ' No question comes this time. The first button is Cortado, as the added 500 shows.
            Assert.Empty(Dialogos(Sub() Pulsar(Botones(f.PanelTactil_productos)(0))))
            Assert.Equal({500, 500, 502}, Incluidos(101).OrderBy(Function(c) c))
            Assert.Equal({"Cortado", "Cortado", "Solo"}, Textos(f.PanelTactil_productos).OrderBy(Function(t) t))
        End Using
    End Sub

    <Fact>
    Sub Buscar_deja_solo_los_productos_que_coinciden_tambien_con_comilla()
        ' This product's text holds an apostrophe.
        bd.Insert_BD_Local("Productos", "codigo_producto=503|texto_boton=Cafe D'Oro|Codigobarras_Producto=8400004|", "", False, "")
        Using f = Abrir()
            f.bt_anadir_productos.PerformClick()
            ' Setting the text filters the list: Cortado and Cola contain Co, listed in the grid's
            ' order.
            f.ct_buscar_n.Text = "Co"
            Assert.Equal({"Cortado", "Cola"}, FilasDeLaLista(f))
            ' Typing the apostrophe raises no message box, and the filter still finds Cafe D'Oro.
            Assert.Empty(Dialogos(Sub() f.ct_buscar_n.Text = "D'O"))
            Assert.Equal({"Cafe D'Oro"}, FilasDeLaLista(f))
            ' The search for 1 covers codigo_producto and Descripcion. Of codes 500 to 503 only
            ' 501 holds a 1, and barcodes such as 8400001 are not among the searched columns, so
            ' only Cola stays.
            Assert.Empty(Dialogos(Sub() f.Filtrar_DataGridView("1", "codigo_producto,Descripcion", f.grid_productos)))
            Assert.Equal({"Cola"}, FilasDeLaLista(f))
        End Using
    End Sub

    <Fact>
    Sub El_teclado_escribe_en_la_caja_con_foco_solo_cifras_en_las_numericas_e_Intro_pasa_a_la_siguiente()
        Using f = Abrir()
            Assert.Throws(Of NotSupportedException)(Sub() f.cmdnuevo.PerformClick())
            ' Focus goes to the name box, which the keypad then writes into.
            f.txt_nombresubfamilia.Focus()
            f.Button5.PerformClick()
            f.Button6.PerformClick()
            ' The two keys give X7 in the name box.
            Assert.Equal("X7", f.txt_nombresubfamilia.Text)
            ' OnKeyPress is protected, so it is raised by reflection. Enter (character 13) moves
            ' focus on to the numeric description box.
            Llamar(f.txt_nombresubfamilia, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.True(f.txt_descripcionnumerica.Focused)
            f.Button5.PerformClick()
            f.Button7.PerformClick()
            ' In the numeric box, the same Button5 that gave X writes nothing, and Button7 gives
            ' 8.
            Assert.Equal("8", f.txt_descripcionnumerica.Text)
            ' Tab (character 9) also moves focus on, here to the position box.
            Llamar(f.txt_descripcionnumerica, "OnKeyPress", New KeyPressEventArgs(ChrW(9)))
            Assert.True(f.txt_posicionpantalla.Focused)
        End Using
    End Sub

    <Fact>
    Sub El_teclado_sustituye_el_texto_seleccionado_y_borrar_en_una_caja_vacia_no_hace_nada()
        Using f = Abrir()
            Assert.Throws(Of NotSupportedException)(Sub() f.cmdnuevo.PerformClick())
            f.txt_nombresubfamilia.Focus()
            ' Erasing an empty box leaves it empty, with no error.
            f.bt_ce.PerformClick()
            Assert.Equal("", f.txt_nombresubfamilia.Text)
            f.txt_nombresubfamilia.Text = "Cafes"
            f.txt_nombresubfamilia.SelectAll()
            f.Button18.PerformClick()
            f.Button13.PerformClick()
            ' With Cafes all selected, Button18 and Button13 replace the selection with H and a
            ' space.
            Assert.Equal("H ", f.txt_nombresubfamilia.Text)
            f.bt_ce.PerformClick()
            ' Two presses empty the two-character text.
            f.bt_ce.PerformClick()
            Assert.Equal("", f.txt_nombresubfamilia.Text)
        End Using
    End Sub

    <Fact>
    Sub Elegir_una_familia_con_comilla_toma_su_codigo_y_una_imagen_de_mas_de_50_KB_se_rechaza()
        bd.Insert_BD_Local("Familias", "Codigo_Familia=7|Nombre_Familia=Cafe D'Oro|", "", False, "")
        Dim grande = IO.Path.Combine(IO.Path.GetTempPath(), "subfamilia-grande.png")
        ' New Byte(60 * 1024) has 61441 elements, since VB takes the upper bound, so the file is
        ' just over 60 KB.
        IO.File.WriteAllBytes(grande, New Byte(60 * 1024) {})
        Using f = Abrir()
            Assert.Throws(Of NotSupportedException)(Sub() f.cmdnuevo.PerformClick())
            ' The combo is filled by hand, and choosing the name with the apostrophe must still
            ' find Codigo_Familia 7.
            f.cb_familias.Items.AddRange({"Otros", "Cafe D'Oro"})
            f.cb_familias.SelectedIndex = 1
            Assert.Equal("7", Campo(f, "xIDFamiliaseleccionadaEnTPV"))
            ' The file dialog is answered with the big file. The size message is shown, and the
            ' picture gets no Tag.
            Assert.Equal({Global.SubFamilias.My.Resources.tamaño_imagen_demasiado_grande}, Dialogos(Sub() Llamar(f.picimagensubfamilia, "OnClick", EventArgs.Empty), fichero:=grande))
            Assert.Null(f.picimagensubfamilia.Tag)
        End Using
    End Sub

    <Fact>
    Sub El_limite_de_imagen_es_50_KB_tras_redondear_a_dos_decimales()
        Dim ruta = IO.Path.GetTempFileName()
        Using f = Abrir()
            ' 51200 bytes is exactly 50.00 KB and passes.
            IO.File.WriteAllBytes(ruta, New Byte(51199) {})
            Assert.True(Llamar(f, "tamañoImagenCorrecto", ruta))
            ' 51210 bytes is 50.0098 KB, which rounds to 50.01 and is over the limit.
            IO.File.WriteAllBytes(ruta, New Byte(51209) {})
            Assert.False(Llamar(f, "tamañoImagenCorrecto", ruta))
        End Using
    End Sub

    <Fact>
    Sub Redimensionar_escala_los_controles()
        Using f = Abrir()
            ' The Normal state lets Size take effect, and the panel's size is read at 1000 by 700.
            f.WindowState = FormWindowState.Normal
            f.Size = New Size(1000, 700)
            Application.DoEvents()
            Dim antes = f.PanelFondo.Size
            ' OnResizeBegin and OnResizeEnd are protected and raised by reflection around halving
            ' the size. The panel is expected at half size, within 2 pixels for integer rounding.
            Llamar(f, "OnResizeBegin", EventArgs.Empty)
            f.Size = New Size(500, 350)
            Llamar(f, "OnResizeEnd", EventArgs.Empty)
            Assert.InRange(f.PanelFondo.Width, antes.Width \ 2 - 2, antes.Width \ 2 + 2)
            Assert.InRange(f.PanelFondo.Height, antes.Height \ 2 - 2, antes.Height \ 2 + 2)
            ' The touch buttons fill the panel's ten columns.
            Dim celda = f.PanelTactil_subfamilias.Width \ f.PanelTactil_subfamilias.NumColumnasPanelInterno
            Assert.InRange(Botones(f.PanelTactil_subfamilias)(0).Width, celda - 2, celda + 2)
        End Using
    End Sub

    <Fact>
    Sub Un_idioma_distinto_de_es_traduce_los_textos_y_es_no()
        ' Only the en row applies, since TbIdioma says en. The es row shows that es texts are left
        ' as they are.
        bd.Insert_BD_Local("Traducciones", "idioma=en|texto=CREAR SUBFAMILIA|traduccion=NEW SUBFAMILY|", "", False, "")
        bd.Insert_BD_Local("Traducciones", "idioma=es|texto=Salir|traduccion=Fuera|", "", False, "")
        bd.Insert_BD_Local("TbIdioma", "Qidioma=en|", "", False, "")
        Using f = Abrir()
            ' ELIMINAR SUBFAMILIA has no en row and keeps its text.
            Assert.Equal({"NEW SUBFAMILY", "ELIMINAR SUBFAMILIA"}, {f.cmdnuevo.Text, f.cmdeliminar.Text})
        End Using
        bd.GrabacionBD("UPDATE TbIdioma SET Qidioma = 'es'")
        Using f = Abrir()
            ' Salir stays, even though an es translation to Fuera exists.
            Assert.Equal("Salir", f.bt_salir.Text)
        End Using
    End Sub

    <Fact>
    Sub Instance_da_el_mismo_formulario_hasta_que_se_cierra_y_Salir_lo_cierra()
        ' This is the connection inside ConexionNet, in the form Instance takes.
        Dim conexion = ConexionNet.AbrirConexion()._conexion
        Dim primero = frmPrincipal.Instance(conexion, "", "", "es")
        ' A second call before closing gives the same form.
        Assert.Same(primero, frmPrincipal.Instance(conexion, "", "", "es"))
        primero.Show()
        primero.Close()
        ' Once the form is closed, Instance makes a new one.
        Dim segundo = frmPrincipal.Instance(conexion, "", "", "es")
        Assert.NotSame(primero, segundo)
        segundo.Show()
        ' Salir disposes the form, and the next call makes another.
        segundo.bt_salir.PerformClick()
        Assert.True(segundo.IsDisposed)
        Assert.NotSame(segundo, frmPrincipal.Instance(conexion, "", "", "es"))
    End Sub

    <Fact>
    Sub Una_base_que_no_se_abre_avisa_y_deja_la_conexion_que_habia()
        Dim fichero = IO.Path.Combine(IO.Path.GetTempPath(), "subfamilias-sin-base.mdb")
        ' An empty file with the database's extension is given to the open dialog.
        IO.File.WriteAllBytes(fichero, {})
        Using f = Abrir()
            Dim antes = Campo(f, "m_conexion")
            Dim avisos = Dialogos(Sub() Llamar(f, "AbrirArchivoOpen"), fichero:=fichero)
            ' The warning starts with the file-error resource text, and the form keeps its
            ' connection object.
            Assert.StartsWith(Global.SubFamilias.My.Resources.mensjae_error_archivo, avisos.Single())
            Assert.Same(antes, Campo(f, "m_conexion"))
        End Using
    End Sub

    <Fact>
    Sub Los_codigos_nuevos_empiezan_en_1_y_siguen_al_mayor()
        ' Datos with no rows only empties the tables.
        Datos()
        Using f = Abrir()
            ' Empty tables give 1 for both codes.
            Assert.Equal({1L, 1L}, {f.ObtenerCodigoProducto(), f.ObtenerCodigoSubFamilia()})
            bd.Insert_BD_Local("TbFamilia", "nombre=Sin codigo|", "", False, "")
            bd.Insert_BD_Local("TbSubFamilia", "nombre=Sin codigo|", "", False, "")
            ' Rows without a code leave both codes at 1, so null codes are not counted.
            Assert.Equal({1L, 1L}, {f.ObtenerCodigoProducto(), f.ObtenerCodigoSubFamilia()})
            bd.Insert_BD_Local("TbFamilia", "cod_producto=41|", "", False, "")
            bd.Insert_BD_Local("TbSubFamilia", "cod_subfamilia=9|", "", False, "")
            ' After 41 and 9, the next codes are one above the highest: 42 and 10.
            Assert.Equal({42L, 10L}, {f.ObtenerCodigoProducto(), f.ObtenerCodigoSubFamilia()})
        End Using
    End Sub

End Class
