Imports System.Reflection
Imports PanelTactil2017
Imports UtilidadesNet

' Helpers of the tests: the database through the program's own ConexionNet, the form's private
' members and touch buttons, and the modal dialogs the form opens (answered from a timer).
Module Ayuda

    Private Const Todo As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
    Public ReadOnly bd As ConexionNet = ConexionNet.AbrirConexion()

    ' Empties every table, then writes the rows given as pairs: table, "campo=valor|...".
    Sub Datos(ParamArray filas() As String)
        bd.GrabacionBD("TRUNCATE TbSubFamilia, TbFamilia, TbFamiliaEspecial, Familias, Productos, Productos_Incluidos, TbIdioma, Licencia, Colores, Traducciones")
        For i As Integer = 0 To filas.Length - 1 Step 2
            bd.Insert_BD_Local(filas(i), filas(i + 1), "", False, "")
        Next
    End Sub

    Function Filas(tabla As String) As List(Of DataRow)
        Return bd.ConsultaBD_DataTable("SELECT * FROM " & tabla).Rows.Cast(Of DataRow)().ToList()
    End Function

    ' Two subfamilies and three products; Cafes includes Cortado and Refrescos Cola.
    Sub DatosDeEjemplo()
        Datos("TbSubFamilia", "cod_subfamilia=1|nombre=Cafes|ncajas=3|numero_caja=1|numero_caja_principal=11|cod_producto=101|",
              "TbSubFamilia", "cod_subfamilia=2|nombre=Refrescos|ncajas=5|numero_caja=0|numero_caja_principal=12|cod_producto=102|",
              "Productos", "codigo_producto=500|texto_boton=Cortado|Codigobarras_Producto=8400001|Precio=1.2|Activo=0|Codigo_subfamilia=1|",
              "Productos", "codigo_producto=501|texto_boton=Cola|Codigobarras_Producto=8400002|Precio=2|Activo=0|Codigo_subfamilia=2|",
              "Productos", "codigo_producto=502|texto_boton=Solo|Codigobarras_Producto=8400003|Precio=1|Activo=0|Codigo_subfamilia=1|",
              "Productos_Incluidos", "Codigo_Producto=101|Producto_Incluido=500|",
              "Productos_Incluidos", "Codigo_Producto=102|Producto_Incluido=501|")
    End Sub

    ' The form as the start makes it, shown.
    Function Abrir() As frmPrincipal
        Dim f As New frmPrincipal()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' A field of the object's class or of a class it derives from, private ones too.
    Private Function Declarado(tipo As Type, nombre As String) As FieldInfo
        Return If(tipo.GetField(nombre, Todo), Declarado(tipo.BaseType, nombre))
    End Function

    Function Campo(objeto As Object, nombre As String) As Object
        Return Declarado(objeto.GetType(), nombre).GetValue(objeto)
    End Function

    Sub Poner(objeto As Object, nombre As String, valor As Object)
        Declarado(objeto.GetType(), nombre).SetValue(objeto, valor)
    End Sub

    Function Llamar(objeto As Object, metodo As String, ParamArray argumentos() As Object) As Object
        Try
            Return objeto.GetType().GetMethod(metodo, Todo).Invoke(objeto, argumentos)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ' The touch buttons that a panel shows now, and a click on one of them.
    Function Botones(panel As PanelTactil) As List(Of ObjetoPanel)
        Return Controles(panel).OfType(Of ObjetoPanel)().ToList()
    End Function

    Function Controles(padre As Control) As IEnumerable(Of Control)
        Return padre.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controles(c)))
    End Function

    Sub Pulsar(boton As ObjetoPanel)
        boton.Controls.OfType(Of Button)().First().PerformClick()
    End Sub

    ' Runs accion; each message box it opens is answered with respuesta and its text kept, and a
    ' file dialog is given the file fichero.
    Function Dialogos(accion As Action, Optional respuesta As DialogResult = DialogResult.OK, Optional fichero As String = Nothing) As List(Of String)
        Dim textos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                For Each dialogo As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                    Dim mensaje As FieldInfo = dialogo.GetType().GetField("msgbox_text", Todo)
                    If mensaje IsNot Nothing Then
                        textos.Add(mensaje.GetValue(dialogo))
                        dialogo.DialogResult = respuesta
                    Else
                        Dim archivos As Object = Campo(dialogo, "owner")
                        DirectCast(Campo(archivos, "fileNameComboBox"), ComboBox).Text = fichero
                        DirectCast(Campo(archivos, "openSaveButton"), Button).PerformClick()
                    End If
                Next
            End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Dispose()
        End Try
        Return textos
    End Function

    ' Lets the form's own timers run for a while.
    Sub Esperar(milisegundos As Integer)
        Dim fin As Date = Date.Now.AddMilliseconds(milisegundos)
        Do While Date.Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

End Module
