Imports System.Data.OleDb
Imports UtilidadesNet.SistemaArchivosNet
Imports UtilidadesNet.ConversionesNet

Imports UtilidadesNet.PrintNet
Imports UtilidadesNet.ComprobacionesNet

Imports PanelTactil2017.VirtualKeyBoard.clsComportamientoObjeto

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Dim conexionDatos As UtilidadesNet.ConexionNet

    'Paso todos los panels y los label dentro de mi nuevo objeto llamado objPanel_subprod de tipo ObjetoPanel
    Friend WithEvents objPanel_subprod As PanelTactil2017.ObjetoPanel
    ''' <summary>
    ''' WithEvents: handlers declared with Handles on this field follow whatever object it holds.
    ''' Assigning a new ObjetoPanel moves them to that object, and setting the field to Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents objproductosincluidos As PanelTactil2017.ObjetoPanel

    ''' <summary>
    ''' Class-level Dim fields are Private. Until assigned, the numeric fields here hold 0, the
    ''' Boolean False and the String fields Nothing, so a String read before any assignment is
    ''' Nothing rather than text, and a 0 cannot be told apart from a value never set.
    ''' </summary>
    Dim xCodSeleccionado As Long
    Dim xNomSeleccionado As String
    Dim xDirSeleccionado As String
    Dim xtelSeleccionado As String
    Dim xNumSeleccionado As Integer
    Dim xCpSeleccionado As String
    Dim xPobSeleccionado As String
    Dim xProSeleccionado As String
    Dim xNifSeleccionado As Integer
    Dim xemailSeleccionado As String
    Dim xestado As Integer
    Dim xBorrado As String
    Dim BuscarCodigoModificar As Integer
    Dim xbuscar As Boolean

    Dim bs As BindingSource
    ''' <summary>
    ''' Holds a text box reference or Nothing. It is Nothing until one is assigned, so any use must
    ''' allow for that.
    ''' </summary>
    Dim ctexto_foco As TextBox
    Dim clases As UtilidadesNet.ComprobacionesNet
    Dim conexion As OleDb.OleDbConnection
    Dim conexionFamilia As OleDb.OleDbConnection
    Dim dimensionar As UtilidadesNet.RedimensionarNet

    Dim col As UtilidadesNet.ColorearNet
    Dim xSeguridadAdmin As String
    Dim TpvFamSubfam As String
    ''' <summary>
    ''' Declared Double rather than an integer type, and 0 until assigned.
    ''' </summary>
    Dim TpvCodSeleccionado As Double
    Dim TpvPosSeleccionado As Double
    Dim xIDFamiliaseleccionadaEnTPV As String
    Dim xNomFamiliaseleccionada As String
    Dim MODO_TELCADOVIRTUAL As String
    Dim idiomas As UtilidadesNet.IdiomasNet

    ''' <summary>
    ''' Private colours, likewise Color.Empty until set.
    ''' </summary>
    Dim colorfondo As Color
    Dim colorBloque As Color

    ''' <summary>
    ''' Public fields, so any code holding a reference to the form can read or set them. Color is a
    ''' structure, so each one holds Color.Empty until assigned.
    ''' </summary>
    Public color_padre As Color
    Public color_resalto As Color
    Public color_boton As Color
    Public color_marcoboton As Color
    Public color_hijo As Color
    Public color_letra As Color
    Public color_cajatexto As Color
    Public color_foco As Color
    Public color_barra As Color

    ''' <summary>
    ''' Shared, so one value is kept for the class as a whole rather than per form instance. Every
    ''' frmPrincipal reads and writes the same slot, and it stays Nothing until something assigns
    ''' it.
    ''' </summary>
    Private Shared frmp As frmPrincipal

    'REQUERIDO POR EL DISEÑADOR DE WINDOWS FORMS
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents LineaHorizontal3 As LineaHorizontal.LineaHorizontal
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda

    Dim conexionInformes As OleDb.OleDbConnection
    Dim visibleboton_anadir_producto As Boolean

    ' Empties the subfamily's data before other data is shown.
    Private Sub limpiarcajas()
        txt_nombresubfamilia.Text = ""
        txt_posicionpantalla.Text = ""
        txt_descripcionnumerica.Text = ""
        Check_mostrarcaja_si.Checked = False
        bt_colorsubfamilia.BackColor = color_boton
        bt_colorsubfamilia.Tag = Nothing
        If picimagensubfamilia.Image IsNot Nothing Then picimagensubfamilia.Image.Dispose()
        picimagensubfamilia.Image = Nothing
        picimagensubfamilia.Tag = Nothing
    End Sub

    ' Gives the three text boxes their normal colour, before the focused one is highlighted.
    Private Sub colorcajatexto()
        txt_nombresubfamilia.BackColor = color_cajatexto
        txt_descripcionnumerica.BackColor = color_cajatexto
        txt_posicionpantalla.BackColor = color_cajatexto
    End Sub

    ' The form's own size, the baseline of the first scaling.
    Private Sub ObtenerdimensionTotales()
        nAncho = Me.Width : nAlto = Me.Height
    End Sub

    ' A key for a numeric box: a digit gives itself, any other key nothing.
    Private Function textoSoloNumeros(ByVal tecla As String) As Char
        If tecla.Length = 1 AndAlso Char.IsDigit(tecla(0)) Then Return tecla(0)
        Return Nothing
    End Function

    ' N hides the strings of frmPrincipal.Edicion.vb. Nothing here decodes them, so it stops
    ' with the number of the hidden string.
    Private Function N(ByVal id As Integer) As String
        Throw New NotSupportedException("Cadena oculta N(" & id & ")")
    End Function

End Class
