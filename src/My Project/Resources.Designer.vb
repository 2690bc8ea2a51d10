Namespace My.Resources

    ' The strings of My Project/Resources.resx, read through one ResourceManager.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SubFamilias.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Abrir_base_de_datos() As String
            Get
                Return ResourceManager.GetString("Abrir_base_de_datos")
            End Get
        End Property

        Friend ReadOnly Property aviso() As String
            Get
                Return ResourceManager.GetString("aviso")
            End Get
        End Property

        Friend ReadOnly Property aviso_imagen() As String
            Get
                Return ResourceManager.GetString("aviso_imagen")
            End Get
        End Property

        Friend ReadOnly Property codigo_de_familia() As String
            Get
                Return ResourceManager.GetString("codigo_de_familia")
            End Get
        End Property

        Friend ReadOnly Property CodigoProducto() As String
            Get
                Return ResourceManager.GetString("CodigoProducto")
            End Get
        End Property

        Friend ReadOnly Property columnaBuscarProducto() As String
            Get
                Return ResourceManager.GetString("columnaBuscarProducto")
            End Get
        End Property

        Friend ReadOnly Property comillas() As String
            Get
                Return ResourceManager.GetString("comillas")
            End Get
        End Property

        Friend ReadOnly Property CONEXION() As String
            Get
                Return ResourceManager.GetString("CONEXION")
            End Get
        End Property

        Friend ReadOnly Property directorioInicialBD() As String
            Get
                Return ResourceManager.GetString("directorioInicialBD")
            End Get
        End Property

        Friend ReadOnly Property es() As String
            Get
                Return ResourceManager.GetString("es")
            End Get
        End Property

        Friend ReadOnly Property ExecelInfo() As String
            Get
                Return ResourceManager.GetString("ExecelInfo")
            End Get
        End Property

        Friend ReadOnly Property faltaposicionparasubfamilia() As String
            Get
                Return ResourceManager.GetString("faltaposicionparasubfamilia")
            End Get
        End Property

        Friend ReadOnly Property filtroexcel() As String
            Get
                Return ResourceManager.GetString("filtroexcel")
            End Get
        End Property

        Friend ReadOnly Property filtroImagen() As String
            Get
                Return ResourceManager.GetString("filtroImagen")
            End Get
        End Property

        Friend ReadOnly Property mensjae_error_archivo() As String
            Get
                Return ResourceManager.GetString("mensjae_error_archivo")
            End Get
        End Property

        Friend ReadOnly Property ObtenerCodigoSubFamilia() As String
            Get
                Return ResourceManager.GetString("ObtenerCodigoSubFamilia")
            End Get
        End Property

        Friend ReadOnly Property obtenercodigofamiliaX_() As String
            Get
                Return ResourceManager.GetString("obtenercodigofamiliaX_")
            End Get
        End Property

        Friend ReadOnly Property obtenerCodProducto() As String
            Get
                Return ResourceManager.GetString("obtenerCodProducto")
            End Get
        End Property

        Friend ReadOnly Property obtenerUltimoCodigoProducto() As String
            Get
                Return ResourceManager.GetString("obtenerUltimoCodigoProducto")
            End Get
        End Property

        Friend ReadOnly Property provider_acces() As String
            Get
                Return ResourceManager.GetString("provider_acces")
            End Get
        End Property

        Friend ReadOnly Property provider_xlsx() As String
            Get
                Return ResourceManager.GetString("provider_xlsx")
            End Get
        End Property

        Friend ReadOnly Property seleccionarImagenSubFamilia() As String
            Get
                Return ResourceManager.GetString("seleccionarImagenSubFamilia")
            End Get
        End Property

        Friend ReadOnly Property tag_codigo() As String
            Get
                Return ResourceManager.GetString("tag_codigo")
            End Get
        End Property

        Friend ReadOnly Property tag_ultimocodigo() As String
            Get
                Return ResourceManager.GetString("tag_ultimocodigo")
            End Get
        End Property

        Friend ReadOnly Property tamaño_imagen_demasiado_grande() As String
            Get
                Return ResourceManager.GetString("tamaño_imagen_demasiado_grande")
            End Get
        End Property

    End Module

End Namespace
