Imports UtilidadesNet
Imports PanelTactil2017

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Public Sub cargardatossubfamilia()
        ' The subfamily code is trimmed and compared here as a quoted text value, while the
        ' parent-family query further down uses it as a bare number.
        Dim strSQL As String = "SELECT Codigo_Subfamilia," &
                                          "Color_SubFamilia," &
                                          "Imagen_SubFamilia," &
                                          "MostrarCajaSi," &
                                          "Texto_Boton," &
                                          "PosicionPantalla," &
                                          "DescripcionNumerica " &
                                          "from Subfamilias WHERE Codigo_Subfamilia='" & Trim(codfamilia_sub) & "'"
        Dim dtrDatos As DataTableReader = bd_sql.ConsultaBD_DataTableReader(strSQL)

        ' Each row overwrites the controls, so the last row read wins. With no rows the controls
        ' keep what they had, which on the start screen is the empty state left by limpiarcajas.
        Do While dtrDatos.Read

            ' A null colour gives an empty string, so the default button colour is used. A stored
            ' integer such as 255 (0x000000FF) has alpha 0 and becomes opaque blue once alpha is
            ' forced to 255.
            If dtrDatos("Color_SubFamilia").ToString.Length > 0 Then

                bt_colorsubfamilia.BackColor = Color.FromArgb(255, Color.FromArgb(dtrDatos("Color_SubFamilia")))
                ' In both branches the colour name comes from the button's Tag, so it does not
                ' depend on the stored value.
                nombre_color = bt_colorsubfamilia.Tag
            Else
                bt_colorsubfamilia.BackColor = color_boton
                nombre_color = bt_colorsubfamilia.Tag
            End If
            ' Images for this screen are looked up in the Productos folder under the startup path.
            ' A file that exists but cannot be loaded leaves the picture unchanged, because of On
            ' Error Resume Next.
            If Not IsDBNull(dtrDatos("Imagen_SubFamilia")) Then
                If dtrDatos("Imagen_SubFamilia").ToString.Length > 0 Then
                    On Error Resume Next
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Productos\" & dtrDatos("Imagen_SubFamilia")) = True Then
                        picimagensubfamilia.Image = Image.FromFile(Application.StartupPath & "\Productos\" & dtrDatos("Imagen_SubFamilia"))
                    Else
                        picimagensubfamilia.Image = Nothing
                    End If
                    On Error GoTo 0
                End If
                ' The file name is kept even when the file is not on disk.
                codigo_sinimagen = dtrDatos("Imagen_SubFamilia")
            Else
                ' When the image column is null, the picture box is left as it was.
                On Error Resume Next

                On Error GoTo 0
            End If
            ' A null MostrarCajaSi counts as 0, so the box is unchecked. Any nonzero value, for
            ' example -1 or 1, checks it.
            desc_nu = IIf(IsDBNull(dtrDatos("MostrarCajaSi")), "0", dtrDatos("MostrarCajaSi"))
            If desc_nu = 0 Then
                Check_mostrarcaja_si.Checked = False
            Else
                Check_mostrarcaja_si.Checked = True
            End If
            ' Null text columns show as empty boxes here, not as "-".
            txt_nombresubfamilia.Text = IIf(IsDBNull(dtrDatos("Texto_Boton")), "", dtrDatos("Texto_Boton"))
            txt_posicionpantalla.Text = IIf(IsDBNull(dtrDatos("PosicionPantalla")), "", dtrDatos("PosicionPantalla"))
            txt_descripcionnumerica.Text = IIf(IsDBNull(dtrDatos("DescripcionNumerica")), "", dtrDatos("DescripcionNumerica"))
        Loop
        dtrDatos.Close()

        ' The family name is reached through the subfamily's Codigo_Familia. If there is no match,
        ' the label keeps its previous text.
        strSQL = "SELECT Nombre_Familia from Familias WHERE Codigo_Familia IN (SELECT Codigo_Familia FROM Subfamilias WHERE Codigo_Subfamilia=" & codfamilia_sub & ")"

        dtrDatos = bd_sql.ConsultaBD_DataTableReader(strSQL)

        Do While dtrDatos.Read

            lb_tipofamilia.Text = IIf(IsDBNull(dtrDatos("Nombre_Familia")), "", dtrDatos("Nombre_Familia"))
        Loop
        dtrDatos.Close()

    End Sub
    ''' <summary>
    ''' Builds the touch panel of products included in the product tied to the current subfamily.
    ''' obtenerCodProdXcodSubFamilia turns codfamilia_sub into that parent product code, which is
    ''' then matched against Productos_Incluidos.Codigo_Producto.
    ''' </summary>
    Public Sub cargarproductosincluidos()


        Panel_productosincluidos.Visible = True

        ' PantallaInicial sets this panel's Top earlier and then calls this method, so this
        ' position is the one that remains.
        Panel_productosincluidos.Top = Lb_situacion.Top
        Panel_productosincluidos.Left = Lb_situacion.Left

        ' The heading is copied from the name box, so the subfamily data must be loaded before
        ' this method runs.
        lb_texto_familia.Text = txt_nombresubfamilia.Text


        Dim prodXsubFamilia As Integer

        prodXsubFamilia = obtenerCodProdXcodSubFamilia(codfamilia_sub)

        ' The subquery renames the Productos columns. The join then matches Producto_Incluido to
        ' the included product, and each row carries that product's barcode, button text, image
        ' and colour.
        Dim strSQL As String = "SELECT Incluido.* from Productos_Incluidos INNER JOIN (SELECT codigo_producto AS Codigo_Producto_Incluido, Codigobarras_Producto AS CodBarras_Producto_Incluido, Texto_Boton, Imagen_Producto AS Imagen_Producto_Incluido, Color_Boton FROM Productos) AS Incluido ON Producto_Incluido = Codigo_Producto_Incluido WHERE Codigo_Producto=" & prodXsubFamilia & ""

        Dim listaProductos As New List(Of Object)
        Dim dtrDatos1 As DataTableReader = bd_sql.ConsultaBD_DataTableReader(strSQL)

        Do While dtrDatos1.Read

            '  Creamos un objeto Panel
            Dim nuevoobjeto As New ObjetoPanel

            '  Le asignamos los datos
            nuevoobjeto.Valor = dtrDatos1("Codigo_Producto_Incluido")
            ' The label shows the barcode, and the button face shows Texto_Boton.
            nuevoobjeto.TextoLabel = dtrDatos1("CodBarras_Producto_Incluido")

            nuevoobjeto.FuenteLabel = New Font("Arial", 9)

            nuevoobjeto.TextoBoton = dtrDatos1("Texto_Boton")

            nuevoobjeto.ColorBoton = color_boton
            nuevoobjeto.ColorMarcoBoton = color_marcoboton

            If Not IsDBNull(dtrDatos1("Imagen_Producto_Incluido")) Then
                If dtrDatos1("Imagen_Producto_Incluido").ToString.Length > 0 Then
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Productos\" & dtrDatos1("Imagen_Producto_Incluido")) = True Then
                        On Error Resume Next
                        nuevoobjeto.ImagenPictureBox = Image.FromFile(Application.StartupPath & "\Productos\" & dtrDatos1("Imagen_Producto_Incluido"))
                        On Error GoTo 0
                    End If
                End If
            End If
            ' A stored colour replaces the default set above and also switches the text colour. An
            ' empty or null colour keeps the defaults.
            If dtrDatos1("Color_Boton").ToString.Length > 0 Then
                nuevoobjeto.ColorBoton = Color.FromArgb(255, Color.FromArgb(dtrDatos1("Color_Boton")))
                nuevoobjeto.ColorLetraBoton = color_letra
            Else
            End If
            ' Every included-product button is sent to objproductosincluidos_Click.
            AddHandler nuevoobjeto.ClickBoton, AddressOf Me.objproductosincluidos_Click
            listaProductos.Add(nuevoobjeto)
        Loop

        dtrDatos1.Close()

        ' With no rows, an empty list is passed and the panel shows no buttons.
        PanelTactil_productos.MostrarLista(listaProductos)
        PanelTactil_productos.ColorActivado = False
    End Sub
    ''' <summary>
    ''' Adds the clicked product again as an included product of the current subfamily's product.
    ''' How it proceeds depends on how many inclusion rows already exist.
    ''' </summary>
    Public Sub objproductosincluidos_Click(sender As Object, contenedor As ObjetoPanel) Handles objproductosincluidos.ClickBoton
        Dim valor As Long = contenedor.Valor
        Dim MSGReturn As String
        Dim numerofilasinsertadas As Integer
        Dim prodXsubFamilia As Integer

        prodXsubFamilia = obtenerCodProdXcodSubFamilia(codfamilia_sub)
        Dim strSQL1 As String
        ' Counts the rows for the parent product. With no rows, the total is 0.
        strSQL1 = "SELECT count(Producto_Incluido) as Total from Productos_Incluidos WHERE Codigo_Producto =" & prodXsubFamilia
        Dim dtrDatos1 As DataTableReader = bd_sql.ConsultaBD_DataTableReader(strSQL1)
        Do While dtrDatos1.Read()
            numerofilasinsertadas = dtrDatos1("Total")
        Loop
        dtrDatos1.Close()


        ' With a count of 2 or more, the row is inserted without asking and only the product panel
        ' is reloaded. With 0 or 1, the user is asked first.
        If numerofilasinsertadas > 1 Then
            bd_sql.GrabacionBD("INSERT INTO Productos_Incluidos (codigo_Producto,producto_Incluido) VALUES (" & prodXsubFamilia & "," & valor & ")")
            cargarproductosincluidos()
        Else
            MSGReturn = MsgBox("Desea insertar  ??", MsgBoxStyle.OkCancel)
            If MSGReturn = vbOK Then
                bd_sql.GrabacionBD("INSERT INTO Productos_Incluidos (codigo_Producto,producto_Incluido) VALUES (" & prodXsubFamilia & "," & valor & ")")
                ' Resetting the code to 0 makes PantallaInicial, through cargarsubfamilias, select
                ' the first listed subfamily, so the screen moves away from the one just edited.
                codfamilia_sub = 0
                PantallaInicial()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps the subfamily data panel for the product list in the same place. The main action
    ''' buttons are hidden until a cancel handler calls PantallaInicial, which restores the data
    ''' panel.
    ''' </summary>
    Private Sub Cmd_añadir_producto_click(sender As Object, e As EventArgs) Handles bt_anadir_productos.Click
        Panel_datos_subfamilia.Visible = False
        Panel_lista_producto.Visible = True
        Panel_lista_producto.Top = Panel_datos_subfamilia.Top
        Panel_lista_producto.Left = Panel_datos_subfamilia.Left
        grid_productos.Visible = True
        cargarlistaproductos()
        cmdnuevo.Visible = False
        cmdmodificar.Visible = False
        cmdeliminar.Visible = False
        bt_salir.Visible = False
    End Sub


    ''' <summary>
    ''' Loads every product into the grid and shares the same DataTable with m_BindingSource, which
    ''' Filtrar_DataGridView filters.
    ''' </summary>
    Public Sub cargarlistaproductos()
        grid_productos.Visible = True
        ' The column order matters, because the widths below use indexes: 0 code (hidden), 1
        ' Descripcion, 2 barcode, 3 Marca (a constant of two spaces), 4 Precio.
        Dim strSQL As String = "SELECT codigo_producto, texto_boton+' ' AS Descripcion, Codigobarras_Producto, '  ' AS Marca, Precio FROM Productos"
        Dim dataProductos As DataTable = bd_sql.ConsultaBD_DataTable(strSQL)

        grid_productos.DataSource = dataProductos
        grid_productos.Columns(0).Visible = False

        ' Widths are shares of the grid width. For example, a width of 800 gives 200 for the
        ' barcode, 400 for the description and 200 for Marca. Precio keeps its default width.
        grid_productos.Columns(2).Width = grid_productos.Width * 25 / 100
        grid_productos.Columns(1).Width = (grid_productos.Width * 50) / 100
        grid_productos.Columns(3).Width = (grid_productos.Width * 25) / 100

        grid_productos.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        grid_productos.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' The row colour is set row by row after binding, so it covers only the rows present at
        ' load time.
        For Each dgvRow As DataGridViewRow In grid_productos.Rows
            dgvRow.DefaultCellStyle.BackColor = m_colorear.ObtenercolorZoom2
        Next
        m_BindingSource.DataSource = dataProductos
    End Sub
    ''' <summary>
    ''' Returns the number of rows that pass the filter. It returns 0 when nothing is bound or when
    ''' building the filter throws. An empty search text clears the filter.
    ''' </summary>
    Public Function Filtrar_DataGridView(texto As String, campo As String, ByVal DataGridView As DataGridView) As Integer
        'Reemplazamos ' por '' 
        'supongamos que : al buscar un registro con esta comilla el programa asume 
        ' que es el final de la cadena y esto hace que se produzca un error 
        texto = texto.Replace("'", "''")
        'Si grdproducto.datasource = nothing, el datagridview esta vacio
        'y no hay datos para filtrar
        If m_BindingSource.DataSource Is Nothing Then Return 0

        Try
            'colocamos un valor por defecto para el filtro

            Dim Filter As String = String.Empty

            'si se dikp al menos un caracter en el campo texto
            'realizamos el filtrado aplicando LIKE 
            If texto.Length > 0 Then
                ' Any field list containing a comma filters on the product code converted to text.
                ' For example, "Descripcion,Codigobarras_Producto" searches codes only.
                If campo.Contains(",") Then
                    Filter = String.Format("Convert(codigo_producto, 'System.String') LIKE '%{0}%'", texto)
                Else
                    ' For example, texto "ab" with campo "Descripcion" gives "Descripcion LIKE
                    ' '%ab%'".
                    Filter = String.Format("{0} LIKE '%{1}%'", campo, texto)
                End If
            End If

            m_BindingSource.Filter = Filter

            DataGridView.DataSource = m_BindingSource.DataSource

            Return m_BindingSource.Count
        Catch ex As Exception
            'si hay error mostramos el mensaje error
            MsgBox(ex.Message, vbCritical)
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Restores the main buttons, then rebuilds the start screen, which hides the product list
    ''' again.
    ''' </summary>
    Private Sub Btn_CancelarListado_Click(sender As Object, e As EventArgs)
        cmdnuevo.Visible = True
        cmdmodificar.Visible = True
        cmdeliminar.Visible = True
        bt_salir.Visible = True
        PantallaInicial()
    End Sub

    ''' <summary>
    ''' Adds the grid's current row as an included product with no duplicate check. The code is read
    ''' from the hidden column 0.
    ''' </summary>
    Private Sub grid_productos_RowEnter(sender As Object, e As DataGridViewCellEventArgs)

        Dim strSQL As String
        Dim rowIndex As Integer = grid_productos.CurrentRow.Index
        Dim cod_producto As String = grid_productos.Rows(rowIndex).Cells(0).Value.ToString
        Dim prodXsubFamilia As Integer
        prodXsubFamilia = obtenerCodProdXcodSubFamilia(codfamilia_sub)

        ' Insert_BD_Local takes field=value pairs, each ending with a pipe.
        strSQL = "codigo_Producto=" & prodXsubFamilia & "|producto_Incluido=" & cod_producto & "|"
        bd_sql.Insert_BD_Local("Productos_Incluidos", strSQL, "", False, "")

        cargarproductosincluidos()
        bt_anadir_productos.Visible = True

        Panel_productosincluidos.Visible = True
    End Sub

    Private Sub Btn_Label_Cancelar_Click(sender As Object, e As EventArgs) Handles bt_salir1.Click
        cmdnuevo.Visible = True
        cmdmodificar.Visible = True
        cmdeliminar.Visible = True
        bt_salir.Visible = True
        PantallaInicial()
    End Sub

    ''' <summary>
    ''' Row index -1 is the header row, so header clicks are ignored.
    ''' </summary>
    Private Sub grid_productos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid_productos.CellClick
        Dim strSQL As String
        Dim prodXsubFamilia As Integer

        If e.RowIndex > -1 Then
            Dim rowIndex As Integer = e.RowIndex
            Dim cod_producto As String = grid_productos.Rows(rowIndex).Cells(0).Value.ToString


            prodXsubFamilia = obtenerCodProdXcodSubFamilia(codfamilia_sub)

            ' A product already included under the same parent only gets a message, so it is not
            ' added twice.
            If PerteneASubfamilia(prodXsubFamilia, cod_producto) = True Then
                MsgBox("Ya existe dentro de la subfamilia", vbInformation, "ERROR")

            Else
                ' For example, parent 12 and product "345" give
                ' "codigo_Producto=12|producto_Incluido=345|".
                strSQL = "codigo_Producto=" & prodXsubFamilia & "|producto_Incluido=" & cod_producto & "|"
                bd_sql.Insert_BD_Local("Productos_Incluidos", strSQL, "", False, "")
                cargarproductosincluidos()
                bt_anadir_productos.Visible = True

                Panel_productosincluidos.Visible = True
            End If




        End If
    End Sub

    ''' <summary>
    ''' Returns True when at least one inclusion row links the two codes. Both codes are placed in
    ''' the SQL unquoted, so they are compared as numbers.
    ''' </summary>
    Public Function PerteneASubfamilia(codPadre As String, codHijo As String) As Boolean
        PerteneASubfamilia = False
        Dim dtrDatos As DataTableReader
        Dim strsql As String

        strsql = "SELECT * FROM Productos_Incluidos WHERE Codigo_Producto=" & codPadre & " AND Producto_Incluido=" & codHijo

        dtrDatos = bd_sql.ConsultaBD_DataTableReader(strsql)

        If dtrDatos.Read Then
            PerteneASubfamilia = True
        End If
    End Function

    ''' <summary>
    ''' After confirmation, deletes the subfamily and its inclusion rows, then sets Activo to -1 on
    ''' the subfamily's product and on every product whose Codigo_subfamilia matches.
    ''' </summary>
    Private Sub Btn_Borrar_Click(sender As Object, e As EventArgs) Handles cmdeliminar.Click
        Dim MSGReturn As String
        Dim strSQL As String

        strSQL = ""

        strSQL = strSQL & "Activo=" & -1 & "|"

        MSGReturn = MsgBox("¿Esta seguro de eliminar la subfamilia   " & txt_nombresubfamilia.Text & "  ??", MsgBoxStyle.OkCancel)
        If MSGReturn = vbOK Then
            Dim prodXsubFamilia As Integer
            ' The parent product code is looked up before any row is deleted.
            prodXsubFamilia = obtenerCodProdXcodSubFamilia(codfamilia_sub)
            bd_sql.Delete_BD_Local("Subfamilias", "", False, "Codigo_Subfamilia=" & codfamilia_sub)
            bd_sql.Delete_BD_Local("Productos_Incluidos", "", False, "codigo_producto=" & prodXsubFamilia)
            bd_sql.Update_BD_Local("Productos", strSQL, "", False, "Codigo_producto=" & prodXsubFamilia & "", False, "", "", "", -1)
            bd_sql.Update_BD_Local("Productos", strSQL, "", False, "Codigo_subfamilia=" & codfamilia_sub, False, "", "", "", -1)
            ' Resetting to 0 lets PantallaInicial select the first remaining subfamily.
            codfamilia_sub = 0
            PantallaInicial()
        End If
    End Sub

    ''' <summary>
    ''' Switches to new-record mode. Accept and Cancel take the places of the new and modify
    ''' buttons, and the family combo replaces the family label at the same spot.
    ''' </summary>
    Private Sub cmd_nuevo_Click(sender As Object, e As EventArgs) Handles cmdnuevo.Click
        bt_cancelar.Visible = True
        bt_aceptar.Visible = True

        cmdmodificar.Visible = False
        cmdnuevo.Visible = False
        cmdeliminar.Visible = False
        bt_salir.Visible = False

        bt_aceptar.Top = cmdnuevo.Top

        bt_cancelar.Top = cmdmodificar.Top


        lb_tipofamilia.Visible = False
        cb_familias.Visible = True


        Panel_productosincluidos.Visible = False
        Check_mostrarcaja_si.Enabled = True
        limpiarcajas()
        habilitardatos()
        colorcajatexto()
        cargardatoscombofamilia()

        txt_nombresubfamilia.Focus()
        txt_nombresubfamilia.BackColor = color_foco
        txt_descripcionnumerica.BackColor = color_cajatexto

        cb_familias.Top = lb_tipofamilia.Top
        cb_familias.Left = lb_tipofamilia.Left

        ' This needs cargardatoscombofamilia to have added at least one family; otherwise setting
        ' index 0 throws.
        cb_familias.SelectedIndex = 0
        ' The action type tells the rest of the form that the fields now describe a new record.
        tipo_accion = accionNuevoRegistro
        cargarultimocodigo()


    End Sub
End Class
