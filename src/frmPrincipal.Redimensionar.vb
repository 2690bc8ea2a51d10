' Reads the first row of the Licencia table in the Access database under the startup folder's
' Datos directory and returns its Disco and Procesador values by reference. It also tracks the
' form's size across a user resize. ResizeBegin stores the starting width and height in nAncho and
' nAlto. ResizeEnd passes both the old and new sizes to m_redimensionar.CambiarTamaño, then stores
' the resulting size for the next resize.
Imports System.Data.OleDb
Imports UtilidadesNet
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Dim objRedimensionarNet As RedimensionarNet
    ''' <summary>
    ''' Size at the start of a resize, set in ResizeBegin and again at the end of ResizeEnd.
    ''' </summary>
    Dim nAncho, nAlto As Double

    'Required by the Windows Form Designer

    'Leer en ficheros y devolver disco y procesador
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        ' If the table has no rows, both outputs stay empty.
        disco = ""
        procesador = ""
        Dim datos = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Application.StartupPath + "\Datos\Datos.mdb"
        Dim conn = New OleDbConnection(datos)
        conn.Open()
        Dim conexBD = New ConexionNet(conn)
        Dim dr As DataTableReader
        dr = conexBD.ConsultaBD_DataTableReader("SELECT * FROM Licencia")
        If dr.Read() Then
            disco = dr.Item("Disco")
            procesador = dr.Item("Procesador")
        End If
        conn.Close()
    End Sub

    Private Sub frmPrincipal_ResizeBegin(sender As Object, e As EventArgs) Handles MyBase.ResizeBegin
        nAncho = Me.Width : nAlto = Me.Height
    End Sub

    Private Sub frmPrincipal_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        Dim anchoAux, altoAux As Double
        anchoAux = Me.Width : altoAux = Me.Height
        ' The form goes back to its starting size before CambiarTamaño receives the old and new
        ' dimensions.
        Me.Width = nAncho : Me.Height = nAlto
        m_redimensionar.CambiarTamaño(Me, nAncho, nAlto, anchoAux, altoAux, True)
        nAncho = Me.Width : nAlto = Me.Height
    End Sub

    Private Sub frmPrincipal_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        'Mediante barra de menú de redimensionar
    End Sub

    Private Sub tmrIdiomas_Tick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        ' Disabling the timer on its first tick makes it fire only once per enable.
        tmrIdiomas.Enabled = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
