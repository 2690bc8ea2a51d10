' Handles the subfamily entry screen of the main form: validating and filling in its name, numeric
' description, screen position, colour and image, and looking up product, subfamily and family
' codes through bd_sql queries built from resource strings. The GotFocus handlers record the
' active text box in ctexto_foco, and the on-screen keyboard buttons then type into that box
' through EscribirTeclado. The focus handlers paint boxes with color_foco, which lanzarPrincipal
' fills from m_colorear together with the other colour fields. A single shared form instance is
' kept in _frmPrincipal: Instance creates or reactivates it, and FormClosing clears it. The
' remaining helpers open the report and database connections and derive a display name for the
' database.
Imports System.IO
Imports UtilidadesNet

Partial Public Class frmPrincipal
    Inherits Form

    ''' <summary>
    ''' Appends the subfamily code to the query prefix and reads only the first row. It returns -1
    ''' when there is no row or the product code column is null.
    ''' </summary>
    Function obtenerCodProdXcodSubFamilia(codSubfamilia As Integer) As Integer
        Dim consulta As String = My.Resources.obtenerCodProducto & codSubfamilia
        Dim dr As DataTableReader = bd_sql.ConsultaBD_DataTableReader(consulta)
        Dim codProducto As Integer = -1
        If dr.Read Then
            codProducto = IIf(IsDBNull(dr(My.Resources.CodigoProducto)), -1, dr(My.Resources.CodigoProducto))
        End If
        dr.Close()
        Return codProducto
    End Function

    ''' <summary>
    ''' Returns the next free product code. It is 1 when no row comes back, when the code column is
    ''' null or not above zero, or when the last-code column is null; otherwise it is the last code
    ''' plus one, so a last code of 41 gives 42.
    ''' </summary>
    Function ObtenerCodigoProducto() As Long
        Dim Codigo As Long = 1
        Dim dr As DataTableReader = bd_sql.ConsultaBD_DataTableReader(My.Resources.obtenerUltimoCodigoProducto)
        If dr.Read Then
            Dim elCodigo As Long = IIf(IsDBNull(dr(My.Resources.tag_codigo)), 0, dr(My.Resources.tag_codigo))
            If elCodigo > 0 Then
                ' The short-circuiting If is used here so that the +1 is only evaluated when the
                ' column holds a value.
                Codigo = If(IsDBNull(dr(My.Resources.tag_ultimocodigo)), 1, dr(My.Resources.tag_ultimocodigo) + 1)
            End If
        End If
        dr.Close()
        Return Codigo
    End Function
    ''' <summary>
    ''' Same rule as ObtenerCodigoProducto, applied to the subfamily query: for example, a positive
    ''' code with a last code of 7 yields 8, and every other case yields 1.
    ''' </summary>
    Function ObtenerCodigoSubFamilia() As Long
        Dim Codigo As Long = 1
        Dim dr As DataTableReader = bd_sql.ConsultaBD_DataTableReader(My.Resources.ObtenerCodigoSubFamilia)
        If dr.Read Then
            Dim elCodigo As Long = IIf(IsDBNull(dr(My.Resources.tag_codigo)), 0, dr(My.Resources.tag_codigo))
            If elCodigo > 0 Then
                Codigo = If(IsDBNull(dr(My.Resources.tag_ultimocodigo)), 1, dr(My.Resources.tag_ultimocodigo) + 1)
            End If
        End If
        dr.Close()
        Return Codigo
    End Function

    ''' <summary>
    ''' Returns True only when both the name and the screen position are filled in. An empty name
    ''' returns False with no message and sets Check_mostrarcaja_si. An empty position shows a
    ''' notice and moves the focus to that box.
    ''' </summary>
    Private Function comprobarDatosAltaSubfamilia() As Boolean
        Dim resultado As Boolean = False
        If txt_nombresubfamilia.Text.Length > 0 Then
            If txt_posicionpantalla.Text.Length > 0 Then
                resultado = True
            Else
                MsgBox(My.Resources.faltaposicionparasubfamilia, MsgBoxStyle.Information, My.Resources.aviso)
                txt_posicionpantalla.Focus()

            End If
        Else
            Check_mostrarcaja_si.Checked = True
        End If
        Return resultado
    End Function
    ''' <summary>
    ''' Cancelling the dialog leaves the button's Tag, its back colour and nombre_color unchanged.
    ''' </summary>
    Private Sub bt_colorsubfamilia_Click(sender As Object, e As EventArgs) Handles bt_colorsubfamilia.Click
        Dim MiDialogoColor As New ColorDialog()
        If MiDialogoColor.ShowDialog() = DialogResult.OK Then
            ' ToArgb gives an integer that is stored as text, so pure red becomes "-65536".
            Dim colorSubFamilia As String = MiDialogoColor.Color.ToArgb
            If colorSubFamilia.Length > 0 Then

                sender.Tag = colorSubFamilia
                sender.BackColor = MiDialogoColor.Color
            End If
            ' The handler is wired only to bt_colorsubfamilia, so this copies the value that was
            ' just placed in sender.Tag.
            nombre_color = bt_colorsubfamilia.Tag
        End If
    End Sub
    ''' <summary>
    ''' The chosen path goes into the picture box's Tag and the image is loaded only when
    ''' tamañoImagenCorrecto accepts the file. Otherwise the previous image and Tag remain.
    ''' </summary>
    Private Sub picimagensubfamilia_Click(sender As Object, e As EventArgs) Handles picimagensubfamilia.Click
        Dim nuevoFicheroOpen As New OpenFileDialog()
        nuevoFicheroOpen.Title = My.Resources.seleccionarImagenSubFamilia + txt_nombresubfamilia.Text
        nuevoFicheroOpen.InitialDirectory = Application.StartupPath
        nuevoFicheroOpen.Filter = My.Resources.filtroImagen
        nuevoFicheroOpen.FilterIndex = 1
        nuevoFicheroOpen.RestoreDirectory = True

        If nuevoFicheroOpen.ShowDialog() = DialogResult.OK Then

            Dim ficheroCompleto As String = nuevoFicheroOpen.FileName
            If ficheroCompleto.Length > 0 Then
                If tamañoImagenCorrecto(ficheroCompleto) = True Then
                    picimagensubfamilia.Tag = ficheroCompleto
                    picimagensubfamilia.Load(ficheroCompleto)

                Else
                    MsgBox(My.Resources.tamaño_imagen_demasiado_grande, MsgBoxStyle.Information, My.Resources.aviso_imagen)

                End If

            End If
        End If
    End Sub
    Private Function tamañoImagenCorrecto(ficheroCompleto As String) As Boolean
        Dim hayEspacio As Boolean = False
        ' getTamFile works in kilobytes rounded to two decimals. A 51,200-byte file gives 50.0 and
        ' passes, while a 51,300-byte file gives 50.1 and is rejected.
        Dim tam As Double = getTamFile(ficheroCompleto)
        If tam <= 50 Then hayEspacio = True
        Return hayEspacio
    End Function
    ''' <summary>
    ''' Divides the byte length by 1024 and rounds to two places. It yields 0 when the file does not
    ''' exist, and that result passes the 50 KB check.
    ''' </summary>
    Function getTamFile(ByVal path As String) As Double
        Dim archivo As New FileInfo(path)
        If archivo.Exists Then
            getTamFile = Math.Round(archivo.Length / 1024, 2)
        Else
            getTamFile = 0
        End If
    End Function
    ''' <summary>
    ''' Stores the selected family name and then looks up its code. The name is escaped by
    ''' literalConsulta and closed with the quote resource, which matches the opening quote in the
    ''' query prefix.
    ''' </summary>
    Private Sub cb_familias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_familias.SelectedIndexChanged
        xNomFamiliaseleccionada = cb_familias.SelectedItem
        Dim consulta As String = My.Resources.obtenercodigofamiliaX_ & literalConsulta(xNomFamiliaseleccionada) & My.Resources.comillas
        Dim dr As DataTableReader = bd_sql.ConsultaBD_DataTableReader(consulta)

        ' Only the last row's code is kept. With no rows, xIDFamiliaseleccionadaEnTPV keeps whatever value it
        ' had before.
        While dr.Read
            xIDFamiliaseleccionadaEnTPV = dr(My.Resources.codigo_de_familia)
        End While
        dr.Close()

    End Sub
    ''' <summary>
    ''' Performs the same family code lookup as cb_familias_SelectedIndexChanged, but takes the name
    ''' from the lb_tipofamilia label. The same last-row and no-row behaviour applies.
    ''' </summary>
    Public Sub buscarcodigofamilia()
        xNomFamiliaseleccionada = lb_tipofamilia.Text
        Dim consulta As String = My.Resources.obtenercodigofamiliaX_ & literalConsulta(xNomFamiliaseleccionada) & My.Resources.comillas
        Dim dr As DataTableReader = bd_sql.ConsultaBD_DataTableReader(consulta)

        While dr.Read
            xIDFamiliaseleccionadaEnTPV = dr(My.Resources.codigo_de_familia)
        End While
        dr.Close()

    End Sub
    ''' <summary>
    ''' Escapes a value for use inside a quoted query literal by doubling each quote character. With
    ''' the quote resource ', O'Neil becomes O''Neil. Nothing becomes an empty string, and an empty
    ''' quote resource returns the value unchanged.
    ''' </summary>
    Private Function literalConsulta(valor As String) As String
        If valor Is Nothing Then Return ""
        Dim comilla As String = My.Resources.comillas
        If String.IsNullOrEmpty(comilla) Then Return valor
        Return valor.Replace(comilla, comilla & comilla)
    End Function
    ''' <summary>
    ''' Each Click handler calls colorcajatexto before painting its own box with color_foco, so the
    ''' highlight set here comes last.
    ''' </summary>
    Private Sub txt_nombresubfamilia_Click(sender As Object, e As EventArgs) Handles txt_nombresubfamilia.Click
        colorcajatexto()
        txt_nombresubfamilia.Focus()
        txt_nombresubfamilia.BackColor = color_foco
    End Sub

    Private Sub txt_descripcionnumerica_Click(sender As Object, e As EventArgs) Handles txt_descripcionnumerica.Click
        colorcajatexto()
        txt_descripcionnumerica.Focus()
        txt_descripcionnumerica.BackColor = color_foco
    End Sub

    Private Sub txt_posicionpantalla_Click(sender As Object, e As EventArgs) Handles txt_posicionpantalla.Click
        colorcajatexto()
        txt_posicionpantalla.Focus()
        txt_posicionpantalla.BackColor = color_foco
    End Sub

    ''' <summary>
    ''' The Enter handlers follow the same order as the Click handlers, but do not call Focus
    ''' because the box is already receiving it.
    ''' </summary>
    Private Sub txt_nombresubfamilia_Enter(sender As Object, e As EventArgs) Handles txt_nombresubfamilia.Enter
        colorcajatexto()
        txt_nombresubfamilia.BackColor = color_foco
    End Sub

    Private Sub txt_descripcionnumerica_Enter(sender As Object, e As EventArgs) Handles txt_descripcionnumerica.Enter
        colorcajatexto()
        txt_descripcionnumerica.BackColor = color_foco
    End Sub

    Private Sub txt_posicionpantalla_Enter(sender As Object, e As EventArgs) Handles txt_posicionpantalla.Enter
        colorcajatexto()
        txt_posicionpantalla.BackColor = color_foco
    End Sub

    Private Sub txt_nombresubfamilia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nombresubfamilia.KeyPress
        ' Enter and Tab move on through the boxes in the order name, numeric description,
        ' screen position.
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            colorcajatexto()
            txt_descripcionnumerica.Focus()
            txt_descripcionnumerica.BackColor = color_foco
        End If
    End Sub

    ''' <summary>
    ''' Enter and Tab move the focus on to the screen position box. They are control characters, so
    ''' the filter below also lets them through.
    ''' </summary>
    Private Sub txt_descripcionnumerica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_descripcionnumerica.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            txt_posicionpantalla.Focus()
            colorcajatexto()
            txt_posicionpantalla.BackColor = color_foco
        End If
        ' Only digits and control characters such as backspace reach the box. Any other key is
        ' marked handled and dropped.
        If Char.IsDigit(e.KeyChar) = True Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txt_posicionpantalla_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_posicionpantalla.KeyPress
        ' Applies the same digits-plus-control-characters filter as the numeric description box,
        ' with no Enter or Tab navigation.
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    '-----------Espacio de otros componentes ----

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Makes the add-products button flash by swapping between yellow and color_boton on each
        ' tick. Ticks with cont_timer at 0 through 9 give ten swaps, which bring the button back
        ' to the state it started in. The next tick stops the timer and resets the counter so it
        ' can run again.
        If cont_timer >= 10 Then
            Timer1.Enabled = False
            cont_timer = 0
        Else
            cont_timer += 1
            If visibleboton_anadir_producto = False Then
                bt_anadir_productos.BackColor = Color.Yellow
                visibleboton_anadir_producto = True
            Else
                bt_anadir_productos.BackColor = color_boton
                visibleboton_anadir_producto = False
            End If
        End If
    End Sub
    Private Sub ct_buscar_n_TextChanged(sender As Object, e As EventArgs) Handles ct_buscar_n.TextChanged
        ' Filters grid_productos on every text change, using the column named in the
        ' columnaBuscarProducto resource.
        Call Filtrar_DataGridView(ct_buscar_n.Text, My.Resources.columnaBuscarProducto, grid_productos)

    End Sub

    Private Sub frmPrincipal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the shared instance makes the next call to Instance build a fresh form rather
        ' than reactivating this closed one.
        _frmPrincipal = Nothing
    End Sub

    Private Sub Teclado_Click(sender As Object, e As EventArgs) Handles bt_8.Click, Button24.Click, bt_9.Click, Button25.Click, bt_6.Click, Button26.Click, bt_5.Click, Button27.Click, bt_4.Click, Button28.Click, bt_1.Click, bt_2.Click, bt_3.Click, bt_7.Click, Button32.Click, bt_0.Click, Button33.Click, bt_ce.Click, Button11.Click, Button13.Click, Button10.Click, Button14.Click, Button9.Click, Button15.Click, Button16.Click, Button17.Click, Button5.Click, Button2.Click, Button21.Click, Button22.Click, Button34.Click, Button35.Click, Button36.Click, Button23.Click, Button29.Click, Button30.Click, Button31.Click, Button12.Click, Button8.Click, Button7.Click, Button6.Click, Button18.Click, Button19.Click, Button20.Click
        EscribirTeclado(sender)
    End Sub

    ''' <summary>
    ''' Writes one key into ctexto_foco. Nothing happens when no box has had focus yet, or when the
    ''' box is read-only.
    ''' </summary>
    Sub EscribirTeclado(ByVal tecla As Object)
        Dim numeroAS As Integer

        If ctexto_foco Is Nothing = False Then
            ' When the whole text is selected, which includes an empty box, the first key replaces
            ' it instead of appending.
            If ctexto_foco.SelectionLength = ctexto_foco.Text.Length Then
                ctexto_foco.Text = ""
            End If
            ' Moves the caret to the end because keys are only ever appended or removed at the
            ' end.
            ctexto_foco.SelectionStart = ctexto_foco.Text.Length

            Dim boton As Button = tecla
            ' Tags longer than one character are named keys: "borrar" maps to backspace and
            ' "espacio" to space. A one-character tag is the character typed.
            If boton.Tag.Length > 1 Then
                If boton.Tag = "borrar" Then
                    numeroAS = Keys.Back
                Else
                    If boton.Tag = "espacio" Then
                        numeroAS = Keys.Space
                    End If
                End If
            Else

                Dim letrapulsada As Char = boton.Tag
                Select Case ctexto_foco.Name
                    Case txt_posicionpantalla.Name, txt_descripcionnumerica.Name
                        ' In the two numeric boxes, the typed character is passed through
                        ' textoSoloNumeros before it is converted to its code.
                        letrapulsada = textoSoloNumeros(boton.Tag)

                End Select
                numeroAS = Asc(letrapulsada)
            End If
            ' With On Error Resume Next active, an error while editing the text skips that
            ' statement rather than raising. On Error GoTo 0 restores normal error handling
            ' afterwards.
            On Error Resume Next
            If ctexto_foco.ReadOnly = False Then
                ' Backspace removes one character only when there is text, and Enter is never
                ' appended.
                If numeroAS = Keys.Back And Len(ctexto_foco.Text) > 0 Then
                    ctexto_foco.Text = ctexto_foco.Text.Substring(0, Len(ctexto_foco.Text) - 1)

                Else

                    If numeroAS <> Keys.Back And numeroAS <> Keys.Enter Then ctexto_foco.Text = ctexto_foco.Text & Chr(numeroAS)
                End If
            End If
            On Error GoTo 0
        End If

    End Sub

    ''' <summary>
    ''' The keyboard writes into whichever of these three boxes last gained focus. Clicking a
    ''' keyboard button does not change ctexto_foco, because no button is wired to this handler.
    ''' </summary>
    Private Sub CajasTexto_GotFocus(sender As Object, e As EventArgs) Handles txt_posicionpantalla.GotFocus, txt_descripcionnumerica.GotFocus, txt_nombresubfamilia.GotFocus
        ctexto_foco = sender
        sender.BackColor = m_colorear.ObtenerColor_Foco
        sender.focus()
    End Sub

    Private Sub CajasTexto_LostFocus(sender As Object, e As EventArgs) Handles txt_posicionpantalla.LostFocus, txt_descripcionnumerica.LostFocus, txt_nombresubfamilia.LostFocus
        sender.BackColor = m_colorear.ObtenercolorTextBox
    End Sub

#Region "Nuevoformulario"

#Region "MANEJO DE INSTANCIAS"

    ''' <summary>
    ''' The connection, disk, process and language arguments are used only when the instance is
    ''' first created. Later calls just activate the existing form and ignore them.
    ''' </summary>
    Public Shared ReadOnly Property Instance(conexion As OleDb.OleDbConnection, disco As String, proc As String, idiomaTrad As String) As frmPrincipal
        Get

            If _frmPrincipal Is Nothing Then
                _frmPrincipal = New frmPrincipal(conexion, disco, proc, idiomaTrad)
            Else
                _frmPrincipal.Activate()
            End If
            Return _frmPrincipal
        End Get
    End Property


#End Region

    ''' <summary>
    ''' The form is resized from its current size to the size ObtenerDimensiones provides. The new
    ''' width and height are then stored back into nAncho and nAlto.
    ''' </summary>
    Public Sub lanzarPrincipal()

        ObtenerdimensionTotales()
        m_colorear.ColorearFormulario(Me)
        m_redimensionar.ObtenerDimensiones(nAncho, nAlto)
        m_redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, nAncho, nAlto, True)
        nAncho = Me.Width
        nAlto = Me.Height
        TraducirMisControles()
        color_letra = m_colorear.Obtenercolorletra
        color_padre = m_colorear.ObtenercolorHijo
        color_resalto = m_colorear.ObtenerColor_Resalto
        color_boton = m_colorear.ObtenercolorFondoBoton
        color_marcoboton = m_colorear.ObtenerColor_MarcoBoton
        color_hijo = m_colorear.ObtenercolorHijo

        color_letra = m_colorear.Obtenercolorletra
        color_cajatexto = m_colorear.ObtenercolorTextBox
        color_foco = m_colorear.ObtenerColor_Foco
        color_barra = m_colorear.ObtenerColor_Barras

    End Sub
#Region "traducir"
    Private Sub TraducirMisControles()
        ' Translation runs only when the language differs from the es resource, and it uses
        ' m_conexion.
        If idiomaTrad <> My.Resources.es Then
            idiomas = New IdiomasNet

            idiomas.TraducirFormulario(m_conexion, Me)
        End If

    End Sub


#End Region
#Region "funcones"
    Public Sub AbroConexionInformes()

        ' Builds the report connection string from the CONEXION prefix, the startup folder and the
        ' ExecelInfo resource. The connection is created here but not opened.
        Dim consulta As String = My.Resources.CONEXION & Application.StartupPath & My.Resources.ExecelInfo
        conexionInformes = New OleDb.OleDbConnection(consulta)

    End Sub
#End Region

#Region "Codigo de la conexion"

    'conexion de la base de datos 
    Private Sub AbrirArchivoOpen()

        ' FilterIndex is 1-based, so the dialog opens on the second entry of the filtroexcel
        ' filter.
        Dim MiDialogoOpen As New OpenFileDialog()
        MiDialogoOpen.Title = My.Resources.Abrir_base_de_datos
        MiDialogoOpen.InitialDirectory = My.Resources.directorioInicialBD
        MiDialogoOpen.Filter = My.Resources.filtroexcel
        MiDialogoOpen.FilterIndex = 2
        MiDialogoOpen.RestoreDirectory = True

        If (MiDialogoOpen.ShowDialog() = DialogResult.OK) Then

            Try
                Dim FileName As String = MiDialogoOpen.FileName
                If FileName.Length > 0 Then
                    Dim consulta As String = My.Resources.CONEXION & FileName

                    Dim conexionNueva As New OleDb.OleDbConnection(consulta)
                    ' If Open fails, its error is shown and m_conexion keeps the connection it had.
                    ' The outer Catch reports errors from building it.
                    Try
                        conexionNueva.Open()
                        m_conexion = conexionNueva
                    Catch ex As Exception
                        MessageBox.Show(My.Resources.mensjae_error_archivo & ex.Message)
                    End Try

                End If

            Catch Ex As Exception
                MessageBox.Show(My.Resources.mensjae_error_archivo & Ex.Message)
            End Try

        Else

        End If

    End Sub
    ''' <summary>
    ''' Takes the data source's file name up to its first dot, so tienda.v2.xlsx gives tienda. When
    ''' the lower-cased connection string contains either provider resource, m_conexion.Database is
    ''' used instead. The result is returned in upper case.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim nombre As String = ""
        nombre = Split(IO.Path.GetFileName(m_conexion.DataSource), ".")(0)
        If LCase(m_conexion.ConnectionString).Contains(My.Resources.provider_xlsx) Or LCase(m_conexion.ConnectionString).Contains(My.Resources.provider_acces) Then
            nombre = m_conexion.Database
        End If

        obtenerNombreBD = UCase(nombre)

    End Function
#End Region

#End Region

End Class
