' Code-behind for a touch-screen form that lists the "SubFamilias" rows of TbCodigosFamilias as
' buttons and shows the details of the one selected. Both constructors build the colour and resize
' helpers, set cb_PuntoVenta, call AbroConexionInformes, read the shop name and call
' lanzarPrincipal; the parameterless one opens its own connection and reads the language from
' TbIdioma. On Load, PantallaInicial fills the button panel and then the detail and product
' panels. The field codfamilia_sub ties these steps together: cargarsubfamilias sets it to the
' first button when it is 0, a button click overwrites it, and every detail query filters on it.
Imports System.IO
Imports UtilidadesNet

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Private bd_sql As ConexionNet
    ''' <summary>
    ''' Code of the selected subfamily; 0 means none is chosen yet, and cargarsubfamilias then picks
    ''' the first listed one.
    ''' </summary>
    Private codfamilia_sub As Long
    Private nombresubfamilia As String
    Private nombre_color As String
    ''' <summary>
    ''' Holds the imgbotonpantalla file name from the last detail row read, even when that file is
    ''' missing on disk.
    ''' </summary>
    Private codigo_sinimagen As String
    ''' <summary>
    ''' Copy of desnumerica for the selected subfamily; 0 clears Check_mostrarcaja_si and any other
    ''' value sets it.
    ''' </summary>
    Private desc_nu As Integer = 0
    Private cod_pos_tabla As String = ""
    Private nom_ficha As String = ""
    Private valor_es As String = ""
    Private desc_num As Integer = 0
    Private sect_hotel As Boolean = False

    Private m_BindingSource As New BindingSource()
    Private m_comprobar As New UtilidadesNet.ComprobacionesNet

    '-------------------------------------
    Private m_conexion As OleDb.OleDbConnection
    Private m_disco As String
    Private m_procesador As String
    Private m_colorear As ColorearNet
    Private m_redimensionar As RedimensionarNet

    Dim idiomaTrad As String
    Private cb_PuntoVenta As String

    '-------------------------------------
    Private Shared _frmPrincipal As frmPrincipal
    Private nombreTienda As String

    '--------- Constructor -----------------------------------------------------
    Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)
        MyBase.New()
        InitializeComponent()
        m_conexion = conexion
        bd_sql = New ConexionNet(m_conexion)
        m_disco = disco
        m_procesador = proc
        ' The colour helper gets a key made of the assembly name, an underscore and this form's
        ' full type name.
        m_colorear = New ColorearNet(m_conexion, m_disco, m_procesador, Reflection.Assembly.GetExecutingAssembly.GetName.Name &
         "_" & Me.GetType.ToString)
        m_redimensionar = New RedimensionarNet(m_conexion, m_disco, m_procesador)
        Me.idiomaTrad = idiomaTrad
        ' Disk and processor are joined with no separator, so "D" and "2" give "D2".
        cb_PuntoVenta = m_disco & m_procesador
        AbroConexionInformes()

        nombreTienda = obtenerNombreBD()
        lanzarPrincipal()

    End Sub


    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ObtenerDisco_Procesador(m_disco, m_procesador)
        bd_sql = ConexionNet.AbrirConexion
        m_conexion = bd_sql._conexion
        m_redimensionar = New RedimensionarNet(m_conexion, m_disco, m_procesador)
        m_colorear = New ColorearNet(m_conexion, m_disco, m_procesador, Reflection.Assembly.GetExecutingAssembly.GetName.Name &
            "_" & Me.GetType.ToString)
        cb_PuntoVenta = m_disco & m_procesador
        AbroConexionInformes()

        nombreTienda = obtenerNombreBD()
        Me.idiomaTrad = "Neutral"
        Dim dr As DataTableReader
        dr = bd_sql.ConsultaBD_DataTableReader("Select * from TbIdioma")
        ' Only the first TbIdioma row is read; no row or a null Qidioma keeps the "Neutral"
        ' default.
        If dr.Read Then Me.idiomaTrad = IIf(IsDBNull(dr("Qidioma")), "Neutral", dr("Qidioma"))
        lanzarPrincipal()

    End Sub

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Replaces the wrapper made in the constructor with a new one over the same m_conexion.
        bd_sql = New ConexionNet(m_conexion)

        Call PantallaInicial()

        PanelTeclado.BackColor = PanelFondo.BackColor
        LineaHorizontal3.ColorLinea = color_barra
    End Sub

    Public Sub PantallaInicial()
        ' cargarsubfamilias must run before the detail loads below, because it sets codfamilia_sub
        ' when no subfamily is chosen.
        limpiarcajas()
        Call cargarsubfamilias()
        Panel_datos_subfamilia.Visible = True
        Panel_lista_producto.Visible = False

        Panel_productosincluidos.Top = Panel_datos_subfamilia.Top
        Panel_productosincluidos.Left = Lb_situacion.Left


        cb_familias.Visible = False
        lb_tipofamilia.Visible = True

        PanelTactil_subfamilias.ColorLabelAccionPanel = m_colorear.ObtenercolorFondoBoton
        PanelTactil_productos.ColorLabelAccionPanel = m_colorear.ObtenercolorFondoBoton

        Panel_productosincluidos.Visible = True

        ' Both branches run the same two loads, so details and included products are filled
        ' whether codfamilia_sub is 0 or not.
        If codfamilia_sub = 0 Then
            cargardatossubfamilia()

            cargarproductosincluidos()
        Else
            cargardatossubfamilia()
            cargarproductosincluidos()
        End If
        Call deshabilitardatos()

        bt_aceptar.Visible = False
        bt_cancelar.Visible = False
        cmdnuevo.Visible = True
        cmdmodificar.Visible = True
        cmdeliminar.Visible = True
        bt_salir.Visible = True

        ' Keeps the separator 20 pixels above the bottom of the working area: a height of 1040 and
        ' a separator 60 high give a Top of 960.
        SeparacionInferior.Top = Screen.PrimaryScreen.WorkingArea.Height - SeparacionInferior.Size.Height - 20
        pic_icono.Left = 20
        Label2.Left = 70

        Panel_datos_subfamilia.BackColor = m_colorear.ObtenerColorPadre
        Panel_productosincluidos.BackColor = m_colorear.ObtenerColorPadre
        Panel_lista_producto.BackColor = m_colorear.ObtenerColorPadre


    End Sub

    Public Sub encontrarcodigofamilia()
        ' Same filter as cargarsubfamilias; the loop keeps the code of the last row, a null code
        ' gives 0, and no rows leave codfamilia_sub unchanged.
        Dim sql As String = "SELECT codigo FROM TbCodigosFamilias WHERE Xfamilia=-2 AND ValorEs = 'SubFamilias';"
        Dim dt As DataTableReader
        dt = bd_sql.ConsultaBD_DataTableReader(sql)

        While dt.Read
            codfamilia_sub = IIf(IsDBNull(dt("codigo")), 0, dt("codigo"))

        End While
        dt.Close()
    End Sub

    Private Sub Salir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salir.Click
        _frmPrincipal = Nothing
        Me.Close()
    End Sub

    Public Sub cargarsubfamilias()
        Dim coleccion As New List(Of Object)
        '--consulto las subfamilias
        Dim sql As String
        sql = "SELECT codigo, descripcion, Cposicionenpantalla,imgbotonpantalla FROM TbCodigosFamilias WHERE Xfamilia=-2 AND ValorEs = 'SubFamilias'"
        Dim dr As DataTableReader
        dr = bd_sql.ConsultaBD_DataTableReader(sql)
        While dr.Read
            Dim boton As New PanelTactil2017.ObjetoPanel

            ' Valor carries the subfamily code that objPanel_subprod_Click reads back as the
            ' selection.
            boton.Valor = dr("codigo")
            boton.TextoLabel = dr("descripcion")
            boton.FuenteLabel = New Font("Century Gothic", 8)
            boton.TextoBoton = dr("descripcion")
            boton.ColorBoton = color_boton
            boton.ColorMarcoBoton = color_marcoboton
            '------------------------
            If Not IsDBNull(dr("imgbotonpantalla")) Then
                If dr("imgbotonpantalla").ToString.Length > 0 Then
                    If File.Exists(Application.StartupPath & "\Imagenes\" & dr("imgbotonpantalla")) = True Then
                        ' An image file that exists but cannot be loaded leaves the button without
                        ' a picture instead of raising an error.
                        On Error Resume Next
                        boton.ImagenPictureBox = Image.FromFile(Application.StartupPath & "\Imagenes\" & dr("imgbotonpantalla"))
                        On Error GoTo 0
                    End If
                End If
            End If
            '------------------------
            If dr("Cposicionenpantalla").ToString.Length > 0 Then
                ' Cposicionenpantalla holds a colour as an integer ARGB value and the alpha is
                ' forced to 255, so 255 (alpha 0, blue 255) becomes opaque blue.
                boton.ColorBoton = Color.FromArgb(255, Color.FromArgb(dr("Cposicionenpantalla")))
                boton.ColorLetraBoton = color_letra
            Else
            End If
            AddHandler boton.ClickBoton, AddressOf Me.objPanel_subprod_Click
            coleccion.Add(boton)
        End While
        dr.Close()
        ' When nothing is selected yet, the first button's code becomes the selection used by the
        ' later detail loads.
        If codfamilia_sub = 0 Then
            If coleccion.Count > 0 Then
                codfamilia_sub = DirectCast(coleccion(0), PanelTactil2017.ObjetoPanel).Valor
            End If
        End If
        PanelTactil_subfamilias.MostrarLista(coleccion)
        PanelTactil_subfamilias.ColorActivado = False
    End Sub

    Public Sub objPanel_subprod_Click(sender As Object, contenedor As PanelTactil2017.ObjetoPanel) Handles objPanel_subprod.ClickBoton

        Call limpiarcajas()

        codfamilia_sub = contenedor.Valor
        nombresubfamilia = contenedor.TextoLabel

        ' The inner join means a subfamily without a TbCodTiendas row returns nothing, leaving the
        ' boxes as limpiarcajas left them; with several rows the last one wins.
        Dim sql As String = "SELECT * " &
                    " FROM TbCodigosFamilias INNER JOIN TbCodTiendas ON" &
                            " TbCodigosFamilias.Codigo = TbCodTiendas.codfam" &
                        " WHERE Codigo = " & codfamilia_sub
        Dim dr As DataTableReader
        dr = bd_sql.ConsultaBD_DataTableReader(sql)

        While dr.Read
            If dr("Cposicionenpantalla").ToString.Length > 0 Then
                ' Same integer-to-opaque-colour conversion as the buttons; an empty value falls
                ' back to the default button colour.
                bt_colorsubfamilia.BackColor = Color.FromArgb(255, Color.FromArgb(dr("Cposicionenpantalla")))
                nombre_color = bt_colorsubfamilia.Tag
            Else
                bt_colorsubfamilia.BackColor = color_boton
                nombre_color = bt_colorsubfamilia.Tag
            End If
            If Not IsDBNull(dr("imgbotonpantalla")) Then
                If dr("imgbotonpantalla").ToString.Length > 0 Then
                    On Error Resume Next
                    If File.Exists(Application.StartupPath & "\Imagenes\" & dr("imgbotonpantalla")) = True Then
                        picimagensubfamilia.Image = Image.FromFile(Application.StartupPath & "\Imagenes\" & dr("imgbotonpantalla"))
                    Else
                        picimagensubfamilia.Image = Nothing
                        picimagensubfamilia.Tag = Nothing
                    End If
                    On Error GoTo 0
                End If
                codigo_sinimagen = dr("imgbotonpantalla")
            Else
                On Error Resume Next
                picimagensubfamilia.Image = Nothing
                picimagensubfamilia.Tag = Nothing
                On Error GoTo 0
            End If

            ' A null desnumerica becomes "1", which converts to 1, so the check box is ticked by
            ' default.
            desc_nu = IIf(IsDBNull(dr("desnumerica")), "1", dr("desnumerica"))
            If desc_nu = 0 Then
                Check_mostrarcaja_si.Checked = False
            Else
                Check_mostrarcaja_si.Checked = True
            End If

            txt_nombresubfamilia.Text = IIf(IsDBNull(dr("descripcion")), "-", dr("descripcion"))
            ' The box shows the stored colour number itself, or "-" when it is null.
            txt_posicionpantalla.Text = IIf(IsDBNull(dr("Cposicionenpantalla")), "-", dr("Cposicionenpantalla"))
            txt_descripcionnumerica.Text = IIf(IsDBNull(dr("desnumerica")), "-", dr("desnumerica"))

        End While
        dr.Close()


        ' The subquery finds the parent through codsuperior and shows its description in
        ' lb_tipofamilia; with no parent the label keeps its old text.
        Dim sql2 As String = "SELECT Descripcion" &
                    " FROM TbCodigosFamilias" &
                    " WHERE Codigo IN" &
                        " (SELECT codsuperior" &
                    " FROM TbCodigosFamilias" &
                    " WHERE Codigo = " & codfamilia_sub & ")"
        Dim dt2 As DataTableReader
        dt2 = bd_sql.ConsultaBD_DataTableReader(sql2)

        While dt2.Read
            lb_tipofamilia.Text = IIf(IsDBNull(dt2("descripcion")), "-", dt2("descripcion"))
        End While
        dt2.Close()


        ' Reloads the included products for the newly selected codfamilia_sub.
        Call cargarproductosincluidos()
    End Sub
End Class
