' Saves a sub-family from the form's fields when the Accept button is pressed, either as a new
' record or as an edit of the selected one, depending on tipo_accion. Each save first copies any
' chosen picture into the fotoproductos folder under the startup path. It then writes three linked
' rows through bd_sql: a product row in TbFamilia, a row in TbFamiliaEspecial tying
' codigo_especial to that product, and a TbSubFamilia row carrying the same product code. Values
' reach bd_sql as "field=value|" strings. Afterwards the buttons return to browse mode and Timer1
' restarts with cont_timer at zero.
Imports UtilidadesNet

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Dim ConexionBD As UtilidadesNet.ConexionNet
    ''' <summary>
    ''' In edit mode this holds the cod_subfamilia of the record being changed, used both to find
    ''' its product code and as the update filter; each successful insert adds 1 to it.
    ''' </summary>
    Dim NumDocum As Long

    ''' <summary>
    ''' Compared with accionNuevoRegistro and accionModificarRegistro; any other value skips both
    ''' saves, but the button reset at the end still runs.
    ''' </summary>
    Dim tipo_accion As String
    ' The actions that Bt_Aceptar_Click carries out, and the tables it writes.
    Const accionNuevoRegistro As String = "Nuevo_registro"
    Const accionModificarRegistro As String = "Modificar_registro"
    Const tablaFamilia As String = "TbFamilia"
    Const tablaFamiliaEspecial As String = "TbFamiliaEspecial"
    Const tablaSubFamilia As String = "TbSubFamilia"
    Dim imagen_subfamilias As String
    ''' <summary>
    ''' Keeps its value between clicks, so when no new picture is chosen the name written is
    ''' whatever it last held.
    ''' </summary>
    Dim Nom_fto_SubFamilia As String
    ''' <summary>
    ''' Set to 1 when Check_mostrarcaja_si is checked, else 0, and written as numero_caja in both
    ''' TbFamilia and TbSubFamilia.
    ''' </summary>
    Dim ncaja_subfamilia As Integer
    Dim pertenece_caja As String
    ''' <summary>
    ''' Written as id_especial in TbFamiliaEspecial and as tipo in TbSubFamilia, so both rows point
    ''' at the same special group.
    ''' </summary>
    Dim codigo_especial As Integer
    Dim cont_timer As Integer

#Region "Eventos"

    'Accion a realizar:Insertar un nuevo elemento
    Private Sub Bt_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_aceptar.Click


        Dim sql As String = ""
        ' Written as orden in TbFamilia and never changed, so every save here stores orden=1.
        Dim ordensql As Integer = 1


        'Accion a realizar:Insertar una nueva Sub-familia
        If tipo_accion = accionNuevoRegistro Then

            ' A false result skips every write in this branch; only the button reset below runs.
            If comprobarDatosAltaSubfamilia() Then


                'En caso de que Acepte. 

                If picimagensubfamilia.Tag <> "" Then

                    ' Any error in the copy is skipped, so the record is still saved when the copy
                    ' fails, and the stored file name may then name a file that is not in
                    ' fotoproductos.
                    On Error Resume Next

                    imagen_subfamilias = picimagensubfamilia.Tag
                    Nom_fto_SubFamilia = System.IO.Path.GetFileName(imagen_subfamilias)
                    FileSystem.FileCopy(imagen_subfamilias, Application.StartupPath & "\fotoproductos\" & Nom_fto_SubFamilia)

                    ' Restores normal error handling so failures in the database writes below are
                    ' not silently skipped.
                    On Error GoTo 0

                End If

                If Check_mostrarcaja_si.Checked = True Then
                    ncaja_subfamilia = 1
                Else
                    ncaja_subfamilia = 0
                End If


                'Almaceno en la BD,la SubFamilia 

                Dim Cod_Producto_ As Long = ObtenerCodigoProducto()
                Dim Punto_Venta_ As String = ""

                ' Each pair is "field=value|"; with code 7 and name Bebidas the string begins
                ' "cod_producto=7|nombre=Bebidas|punto_venta=|".
                sql = "cod_producto=" & Cod_Producto_ & "|"
                sql = sql & "nombre=" & txt_nombresubfamilia.Text & "|"
                sql = sql & "punto_venta=" & Punto_Venta_ & "|"
                sql = sql & "codteclas=" & 0 & "|"
                sql = sql & "tipo=" & 0 & "|"
                sql = sql & "ventas=" & 0 & "|"
                sql = sql & "nom_imagen=" & Nom_fto_SubFamilia & "|"

                ' comprobarDatosAltaSubfamilia lets no empty screen position get here, so the
                ' default 1 (0 in the sub-family table below) is not used.
                sql = sql & "ncajas=" & IIf(txt_posicionpantalla.Text = "", 1, txt_posicionpantalla.Text) & "|"
                sql = sql & "numero_caja=" & ncaja_subfamilia & "|"
                sql = sql & "pertenece_caja=" & pertenece_caja & "|"
                ' An empty numeric description falls back to 1 here but to the new sub-family code
                ' in the TbSubFamilia row, so with id_subfamilia 12 that row gets
                ' numero_caja_principal=12.
                sql = sql & "numero_caja_principal=" & IIf(txt_descripcionnumerica.Text = "", 1, txt_descripcionnumerica.Text) & "|"

                sql = sql & "des_icono=" & 0 & "|"
                sql = sql & "img_icono=" & 0 & "|"

                sql = sql & "tipoteclado=" & 4 & "|"
                sql = sql & "teclado=" & 0 & "|"
                sql = sql & "en_carta=" & 0 & "|"
                sql = sql & "orden=" & ordensql & "|"

                bd_sql.Insert_BD_Local(tablaFamilia, sql, "", False, "")


                sql = "id_especial=" & codigo_especial & "|"
                sql = sql & "cod_producto=" & Cod_Producto_ & "|"
                sql = sql & "tipo=" & 0 & "|"

                'Grabo un 1 en la familias especiales
                bd_sql.Insert_BD_Local(tablaFamiliaEspecial, sql, "", False, "")


                'Almaceno en la BD,los Productos de la SubFamilia
                '================================================
                Dim id_subfamilia As Long = ObtenerCodigoSubFamilia()

                sql = "cod_subfamilia=" & id_subfamilia & "|"
                sql = sql & "nombre=" & txt_nombresubfamilia.Text & "|"
                sql = sql & "nom_imagen=" & Nom_fto_SubFamilia & "|"

                ' As above, no empty position gets here for the default 0.
                sql = sql & "ncajas=" & IIf(txt_posicionpantalla.Text = "", 0, txt_posicionpantalla.Text) & "|"
                sql = sql & "numero_caja=" & ncaja_subfamilia & "|"
                sql = sql & "pertenece_caja=" & pertenece_caja & "|"
                sql = sql & "numero_caja_principal=" & IIf(txt_descripcionnumerica.Text = "", id_subfamilia, txt_descripcionnumerica.Text) & "|"
                sql = sql & "tipo=" & codigo_especial & "|"
                sql = sql & "cod_producto=" & Cod_Producto_ & "|"

                bd_sql.Insert_BD_Local(tablaSubFamilia, sql, "", False, "")

                NumDocum = NumDocum + 1

                PantallaInicial()

            End If

        End If

        '===================================================================
        'Accion a realizar:Modificar un elemento 
        '=============================================

        If tipo_accion = accionModificarRegistro Then

            Dim valores As String = ""

            If comprobarDatosAltaSubfamilia() Then

                If Check_mostrarcaja_si.Checked = True Then
                    ncaja_subfamilia = 1
                Else
                    ncaja_subfamilia = 0
                End If

                'En caso de que Acepte. 
                If picimagensubfamilia.Tag <> "" Then

                    On Error Resume Next

                    imagen_subfamilias = picimagensubfamilia.Tag
                    Nom_fto_SubFamilia = System.IO.Path.GetFileName(imagen_subfamilias)
                    FileSystem.FileCopy(imagen_subfamilias, Application.StartupPath & "\fotoproductos\" & Nom_fto_SubFamilia)

                    On Error GoTo 0

                End If


                ' Here NumDocum is the selected sub-family's code; the product code found for it
                ' selects the TbFamilia and TbFamiliaEspecial rows to change.
                Dim codigoProducto As Integer = obtenerCodProdXcodSubFamilia(NumDocum)

                ' Unlike the insert, this row also sets tipo_ingrediente to 0 and leaves
                ' cod_producto out, since it is the update filter.
                sql = sql & "nombre=" & txt_nombresubfamilia.Text & "|"
                sql = sql & "punto_venta=" & "" & "|"
                sql = sql & "codteclas=" & 0 & "|"
                sql = sql & "tipo=" & 0 & "|"
                sql = sql & "tipo_ingrediente=" & 0 & "|"
                sql = sql & "ventas=" & 0 & "|"
                sql = sql & "nom_imagen=" & Nom_fto_SubFamilia & "|"

                sql = sql & "ncajas=" & IIf(txt_posicionpantalla.Text = "", 1, txt_posicionpantalla.Text) & "|"
                sql = sql & "numero_caja=" & ncaja_subfamilia & "|"
                sql = sql & "pertenece_caja=" & pertenece_caja & "|"
                sql = sql & "numero_caja_principal=" & IIf(txt_descripcionnumerica.Text = "", 1, txt_descripcionnumerica.Text) & "|"

                sql = sql & "des_icono=" & 0 & "|"
                sql = sql & "img_icono=" & 0 & "|"

                sql = sql & "tipoteclado=" & 4 & "|"
                sql = sql & "teclado=" & 0 & "|"
                sql = sql & "en_carta=" & 0 & "|"
                sql = sql & "orden=" & ordensql & "|"

                bd_sql.Update_BD_Local(tablaFamilia, sql, "", False, " cod_producto=" & codigoProducto, False, "", "", "", -1)


                'Actualizamos en la tabla especial
                sql = "id_especial=" & codigo_especial & "|"
                sql = sql & "cod_producto=" & codigoProducto & "|"
                sql = sql & "tipo=" & 0 & "|"

                'Grabo un 1 en la familias especiales
                bd_sql.Update_BD_Local(tablaFamiliaEspecial, sql, "", False, " cod_producto=" & codigoProducto, False, "", "", "", -1)


                'Actualizo en la BD,los Productos de la SubFamilia
                '=================================================
                valores = valores & "nombre=" & txt_nombresubfamilia.Text & "|"
                valores = valores & "nom_imagen=" & Nom_fto_SubFamilia & "|"

                ' These fields are written exactly as typed, without the empty-text defaults used
                ' for TbFamilia, and cod_producto is not rewritten.
                valores = valores & "ncajas=" & txt_posicionpantalla.Text & "|"
                valores = valores & "numero_caja=" & ncaja_subfamilia & "|"
                valores = valores & "pertenece_caja=" & pertenece_caja & "|"
                valores = valores & "numero_caja_principal=" & txt_descripcionnumerica.Text & "|"
                valores = valores & "tipo=" & codigo_especial & "|"

                bd_sql.Update_BD_Local(tablaSubFamilia, valores, "", False, " cod_subfamilia=" & NumDocum, False, "", "", "", -1)

                PantallaInicial()

            End If

        End If

        ' Runs for both actions even when comprobarDatosAltaSubfamilia reports an empty field, so the
        ' screen always returns to browse mode.
        cmdnuevo.Visible = True
        cmdeliminar.Visible = True
        cmdmodificar.Visible = True
        bt_salir.Visible = True
        bt_aceptar.Visible = False
        bt_cancelar.Visible = False

        cont_timer = 0

        ' Restarted on every click, with cont_timer cleared just before so its count begins again
        ' from zero.
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

#End Region

End Class
