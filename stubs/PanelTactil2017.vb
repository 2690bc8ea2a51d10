' Stand-in for the maker's touch-panel library PanelTactil2017, which can't be had: ObjetoPanel,
' one touch button of a list with a label under it, and PanelTactil, the panel that lays such a
' list out in rows and columns and pages through it with its arrows.
Namespace Global.PanelTactil2017

    Public Class ObjetoPanel
        Inherits UserControl

        Private WithEvents m_boton As New Button With {.Dock = DockStyle.Fill, .FlatStyle = FlatStyle.Flat,
                                                        .TextImageRelation = TextImageRelation.ImageAboveText}
        Private ReadOnly m_etiqueta As New Label With {.Dock = DockStyle.Bottom, .Height = 18, .TextAlign = ContentAlignment.MiddleCenter}

        Public Event ClickBoton(ByVal sender As Object, ByVal contenedor As ObjetoPanel)

        Public Property Valor As Object

        Public Sub New()
            Controls.Add(m_boton)
            Controls.Add(m_etiqueta)
        End Sub

        Public Property TextoBoton As String
            Get
                Return m_boton.Text
            End Get
            Set(ByVal value As String)
                m_boton.Text = value
            End Set
        End Property

        Public Property ColorBoton As Color
            Get
                Return m_boton.BackColor
            End Get
            Set(ByVal value As Color)
                m_boton.BackColor = value
            End Set
        End Property

        Public Property ColorMarcoBoton As Color
            Get
                Return m_boton.FlatAppearance.BorderColor
            End Get
            Set(ByVal value As Color)
                m_boton.FlatAppearance.BorderColor = value
            End Set
        End Property

        Public Property ColorLetraBoton As Color
            Get
                Return m_boton.ForeColor
            End Get
            Set(ByVal value As Color)
                m_boton.ForeColor = value
            End Set
        End Property

        Public Property ImagenPictureBox As Image
            Get
                Return m_boton.Image
            End Get
            Set(ByVal value As Image)
                m_boton.Image = value
            End Set
        End Property

        Public Property TextoLabel As String
            Get
                Return m_etiqueta.Text
            End Get
            Set(ByVal value As String)
                m_etiqueta.Text = value
            End Set
        End Property

        Public Property FuenteLabel As Font
            Get
                Return m_etiqueta.Font
            End Get
            Set(ByVal value As Font)
                m_etiqueta.Font = value
            End Set
        End Property

        Private Sub m_boton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_boton.Click
            RaiseEvent ClickBoton(sender, Me)
        End Sub

    End Class

    Public Class PanelTactil
        Inherits UserControl

        Private WithEvents m_izquierda As New Button With {.Text = "<", .Dock = DockStyle.Left, .Width = 30, .FlatStyle = FlatStyle.Flat}
        Private WithEvents m_derecha As New Button With {.Text = ">", .Dock = DockStyle.Right, .Width = 30, .FlatStyle = FlatStyle.Flat}
        Private WithEvents m_celdas As New Panel With {.Dock = DockStyle.Fill}
        Private m_lista As New List(Of Object)
        Private m_pagina As Integer

        Public Property NumFilasPanelInterno As Integer = 1
        Public Property NumColumnasPanelInterno As Integer = 1
        Public Property FlechaIzqVisible As Boolean = True
        Public Property FlechaDerVisible As Boolean = True
        ' Paging by the arrows, and the arrows shown at all.
        Public Property MovimientoActivado As Boolean = True
        Public Property MovimientoVisible As Boolean = True
        ' Kept as the form sets them; nothing in their names tells what they would change here.
        Public Property ColorActivado As Boolean
        Public Property ColorVisible As Boolean

        Public Sub New()
            Controls.Add(m_celdas)
            Controls.Add(m_izquierda)
            Controls.Add(m_derecha)
        End Sub

        Public Property ColorFondoPanel As Color
            Get
                Return m_celdas.BackColor
            End Get
            Set(ByVal value As Color)
                m_celdas.BackColor = value
            End Set
        End Property

        ' The colour of the arrows, the panel's actions.
        Public Property ColorLabelAccionPanel As Color
            Get
                Return m_izquierda.BackColor
            End Get
            Set(ByVal value As Color)
                m_izquierda.BackColor = value
                m_derecha.BackColor = value
            End Set
        End Property

        ' Shows the ObjetoPanel items of lista from the first page; the items of the list shown
        ' before are disposed.
        Public Sub MostrarLista(ByVal lista As List(Of Object))
            For Each anterior As Control In m_lista
                If Not lista.Contains(anterior) Then anterior.Dispose()
            Next
            m_lista = lista
            m_pagina = 0
            Mostrar()
        End Sub

        Private ReadOnly Property Celdas As Integer
            Get
                Return Math.Max(1, NumFilasPanelInterno * NumColumnasPanelInterno)
            End Get
        End Property

        Private Sub Mostrar()
            m_celdas.Controls.Clear()
            For celda As Integer = 0 To Celdas - 1
                Dim indice As Integer = m_pagina * Celdas + celda
                If indice >= m_lista.Count Then Exit For
                m_celdas.Controls.Add(m_lista(indice))
            Next
            Colocar()
            Dim paginas As Boolean = m_lista.Count > Celdas
            m_izquierda.Visible = paginas AndAlso MovimientoVisible AndAlso FlechaIzqVisible
            m_derecha.Visible = paginas AndAlso MovimientoVisible AndAlso FlechaDerVisible
            m_izquierda.Enabled = MovimientoActivado AndAlso m_pagina > 0
            m_derecha.Enabled = MovimientoActivado AndAlso (m_pagina + 1) * Celdas < m_lista.Count
        End Sub

        Private Sub m_izquierda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_izquierda.Click
            m_pagina -= 1
            Mostrar()
        End Sub

        Private Sub m_derecha_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_derecha.Click
            m_pagina += 1
            Mostrar()
        End Sub

        ' Puts the shown items in their cells: at each layout of the cells, so also after a
        ' scaling of the form, which scales the items once more after the cells are resized.
        Private Sub Colocar() Handles m_celdas.Layout
            Dim ancho As Integer = m_celdas.ClientSize.Width \ Math.Max(1, NumColumnasPanelInterno)
            Dim alto As Integer = m_celdas.ClientSize.Height \ Math.Max(1, NumFilasPanelInterno)
            For celda As Integer = 0 To m_celdas.Controls.Count - 1
                m_celdas.Controls(celda).SetBounds((celda Mod NumColumnasPanelInterno) * ancho, (celda \ NumColumnasPanelInterno) * alto, ancho, alto)
            Next
        End Sub

    End Class

End Namespace
