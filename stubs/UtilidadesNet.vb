' Stand-ins for the maker's library UtilidadesNet, which can't be had: ConexionNet (queries and
' writes on the database behind the OleDbConnection stand-in), ColorearNet (the colour scheme,
' from the table Colores), RedimensionarNet (scales a form to the screen), IdiomasNet
' (translates a form's texts from the table Traducciones) and ComprobacionesNet. Only the
' members that frmPrincipal calls.
Imports Npgsql
Imports NpgsqlTypes

Namespace Global.UtilidadesNet

    Public Class ConexionNet

        Public _conexion As OleDb.OleDbConnection

        Public Sub New(ByVal conexion As OleDb.OleDbConnection)
            _conexion = conexion
        End Sub

        ' Opens the program's own database, Datos\Datos.mdb under the start folder.
        Public Shared Function AbrirConexion() As ConexionNet
            Dim conexion As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Datos\Datos.mdb")
            conexion.Open()
            Return New ConexionNet(conexion)
        End Function

        Public Function ConsultaBD_DataTable(ByVal sql As String) As DataTable
            Return Consulta(sql)
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Return Consulta(sql).CreateDataReader()
        End Function

        Public Sub GrabacionBD(ByVal sql As String)
            Ejecutar(sql, New List(Of String))
        End Sub

        ' valores is "campo=valor|campo=valor|". The callers pass "", False and "" for the other
        ' three arguments; nothing shows what they mean, so they are not used.
        Public Sub Insert_BD_Local(ByVal tabla As String, ByVal valores As String, ByVal extra1 As String, ByVal extra2 As Boolean, ByVal extra3 As String)
            Dim campos As List(Of String) = Nothing
            Dim datos As List(Of String) = Separar(valores, campos)
            Dim marcas As New List(Of String)
            For i As Integer = 0 To campos.Count - 1
                marcas.Add("@p" & i)
            Next
            Ejecutar("INSERT INTO " & tabla & " (" & String.Join(", ", campos) & ") VALUES (" & String.Join(", ", marcas) & ")", datos)
        End Sub

        ' Writes valores on the rows that filtro (a WHERE condition) selects. As with
        ' Insert_BD_Local, the arguments beside tabla, valores and filtro are not used.
        Public Sub Update_BD_Local(ByVal tabla As String, ByVal valores As String, ByVal extra1 As String, ByVal extra2 As Boolean, ByVal filtro As String,
                                   ByVal extra3 As Boolean, ByVal extra4 As String, ByVal extra5 As String, ByVal extra6 As String, ByVal extra7 As Integer)
            Dim campos As List(Of String) = Nothing
            Dim datos As List(Of String) = Separar(valores, campos)
            For i As Integer = 0 To campos.Count - 1
                campos(i) = campos(i) & " = @p" & i
            Next
            Ejecutar("UPDATE " & tabla & " SET " & String.Join(", ", campos) & " WHERE " & filtro, datos)
        End Sub

        Public Sub Delete_BD_Local(ByVal tabla As String, ByVal extra1 As String, ByVal extra2 As Boolean, ByVal filtro As String)
            Ejecutar("DELETE FROM " & tabla & " WHERE " & filtro, New List(Of String))
        End Sub

        ' Runs a query whose values go as parameters @p0, @p1...
        Friend Function Consulta(ByVal sql As String, ByVal ParamArray valores() As String) As DataTable
            Dim tabla As New DataTable()
            Using adaptador As New NpgsqlDataAdapter(Comando(sql, valores))
                adaptador.Fill(tabla)
            End Using
            Return tabla
        End Function

        Private Sub Ejecutar(ByVal sql As String, ByVal valores As List(Of String))
            Using orden As NpgsqlCommand = Comando(sql, valores)
                orden.ExecuteNonQuery()
            End Using
        End Sub

        ' Each value is typed by PostgreSQL from its column; an empty value is NULL.
        Private Function Comando(ByVal sql As String, ByVal valores As IList(Of String)) As NpgsqlCommand
            If _conexion.Postgres Is Nothing OrElse _conexion.Postgres.State <> ConnectionState.Open Then _conexion.Open()
            Dim orden As New NpgsqlCommand(sql, _conexion.Postgres)
            For i As Integer = 0 To valores.Count - 1
                orden.Parameters.Add(New NpgsqlParameter("p" & i, NpgsqlDbType.Unknown) With {
                    .Value = If(String.IsNullOrEmpty(valores(i)), CObj(DBNull.Value), valores(i))})
            Next
            Return orden
        End Function

        Private Shared Function Separar(ByVal valores As String, ByRef campos As List(Of String)) As List(Of String)
            campos = New List(Of String)
            Dim datos As New List(Of String)
            For Each par As String In valores.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim igual As Integer = par.IndexOf("="c)
                campos.Add(par.Substring(0, igual).Trim())
                datos.Add(par.Substring(igual + 1))
            Next
            Return datos
        End Function

    End Class

    Public Class ColorearNet

        Private ReadOnly m_colores As New Dictionary(Of String, Color)(StringComparer.OrdinalIgnoreCase)

        ' Reads the scheme stored for this terminal (disco, procesador) and key.
        Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal procesador As String, ByVal clave As String)
            Dim filas As DataTable = New ConexionNet(conexion).Consulta(
                "SELECT elemento, color FROM Colores WHERE disco = @p0 AND procesador = @p1 AND clave = @p2", disco, procesador, clave)
            For Each fila As DataRow In filas.Rows
                m_colores(CStr(fila("elemento"))) = Color.FromArgb(255, Color.FromArgb(CInt(fila("color"))))
            Next
        End Sub

        Private Function Leer(ByVal elemento As String, ByVal sistema As Color) As Color
            Dim guardado As Color
            If m_colores.TryGetValue(elemento, guardado) Then Return guardado
            Return sistema
        End Function

        Public Function ObtenercolorFondoBoton() As Color
            Return Leer("FondoBoton", SystemColors.Control)
        End Function

        Public Function ObtenerColorPadre() As Color
            Return Leer("Padre", SystemColors.Control)
        End Function

        Public Function ObtenercolorHijo() As Color
            Return Leer("Hijo", SystemColors.ControlLight)
        End Function

        Public Function ObtenerColor_Resalto() As Color
            Return Leer("Resalto", SystemColors.Highlight)
        End Function

        Public Function ObtenerColor_MarcoBoton() As Color
            Return Leer("MarcoBoton", SystemColors.ControlDark)
        End Function

        Public Function Obtenercolorletra() As Color
            Return Leer("Letra", SystemColors.ControlText)
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Leer("TextBox", SystemColors.Window)
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return Leer("Foco", SystemColors.Info)
        End Function

        Public Function ObtenerColor_Barras() As Color
            Return Leer("Barras", SystemColors.ActiveCaption)
        End Function

        Public Function ObtenercolorZoom2() As Color
            Return Leer("Zoom2", SystemColors.ControlLightLight)
        End Function

        ' Paints the form's panels, buttons and text boxes, at any depth, with the scheme; the
        ' maker's own controls (user controls) keep their colours.
        Public Sub ColorearFormulario(ByVal formulario As Control)
            For Each control As Control In formulario.Controls
                If TypeOf control Is Panel Then
                    control.BackColor = ObtenerColorPadre()
                ElseIf TypeOf control Is Button Then
                    control.BackColor = ObtenercolorFondoBoton()
                    control.ForeColor = Obtenercolorletra()
                    DirectCast(control, Button).FlatAppearance.BorderColor = ObtenerColor_MarcoBoton()
                ElseIf TypeOf control Is TextBox Then
                    control.BackColor = ObtenercolorTextBox()
                    control.ForeColor = Obtenercolorletra()
                End If
                If Not TypeOf control Is UserControl Then ColorearFormulario(control)
            Next
        End Sub

    End Class

    Public Class RedimensionarNet

        ' The connection and the terminal are taken as the callers give them; the size comes from
        ' the screen.
        Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal procesador As String)
        End Sub

        ' The size the form should take: the primary screen's working area.
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
        End Sub

        ' Scales the form and all its controls from the old size to the new one. The last argument,
        ' always True from the callers, is not used.
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal anchoAntes As Double, ByVal altoAntes As Double,
                                 ByVal anchoNuevo As Double, ByVal altoNuevo As Double, ByVal extra As Boolean)
            formulario.Scale(New SizeF(CSng(anchoNuevo / anchoAntes), CSng(altoNuevo / altoAntes)))
        End Sub

    End Class

    Public Class IdiomasNet

        ' Replaces the text of the form and of each of its controls by its translation into the
        ' language of TbIdioma; a text with no translation stays.
        Public Sub TraducirFormulario(ByVal conexion As OleDb.OleDbConnection, ByVal formulario As Form)
            Dim bd As New ConexionNet(conexion)
            Dim idioma As DataTable = bd.Consulta("SELECT Qidioma FROM TbIdioma")
            If idioma.Rows.Count = 0 Then Return
            Dim traducciones As New Dictionary(Of String, String)
            For Each fila As DataRow In bd.Consulta("SELECT texto, traduccion FROM Traducciones WHERE idioma = @p0", idioma.Rows(0)(0).ToString()).Rows
                traducciones(CStr(fila("texto"))) = CStr(fila("traduccion"))
            Next
            Traducir(formulario, traducciones)
        End Sub

        Private Sub Traducir(ByVal control As Control, ByVal traducciones As Dictionary(Of String, String))
            Dim traduccion As String = Nothing
            If traducciones.TryGetValue(control.Text, traduccion) Then control.Text = traduccion
            For Each hijo As Control In control.Controls
                Traducir(hijo, traducciones)
            Next
        End Sub

    End Class

    ' Only constructed by frmPrincipal.
    Public Class ComprobacionesNet
    End Class

End Namespace
