' Drives the subfamily editing screen. cargarultimocodigo stores a queried code in codigos, and
' cargardatoscombofamilia fills cb_familias from a query. habilitardatos and deshabilitardatos
' switch the same six editing controls on or off together. cmdmodificar_Click enters modify mode:
' it swaps the button set, enables the fields, loads the combo and then selects a family.
' bt_cancelar_Click clears codigos and returns to PantallaInicial.
Imports System.Data.SqlClient
Imports System.Math
Imports PanelTactil2017
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the code read by cargarultimocodigo and is set back to 0 on cancel.
    ''' </summary>
    Dim codigos As Long
    Dim accioneliminar As String
    Dim ultimafamilia As Integer
    Sub cargarultimocodigo()
        Dim sql As String
        Dim dat As DataTableReader

        sql = N(4166)
        dat = bd_sql.ConsultaBD_DataTableReader(sql)
        ' Each row overwrites codigos, so the last row read wins. A DBNull value stores 0, and an
        ' empty result leaves codigos unchanged.
        While dat.Read
            codigos = IIf(IsDBNull(dat(N(4283))), 0, dat(N(4283)))
        End While
        dat.Close()
    End Sub

    Sub cargardatoscombofamilia()
        Dim sql As String
        Dim dat As DataTableReader
        sql = N(4294)
        dat = bd_sql.ConsultaBD_DataTableReader(sql)
        While dat.Read
            cb_familias.Items.Add(dat(N(654)))
        End While
        dat.Close()
    End Sub


    Sub habilitardatos()

        txt_nombresubfamilia.Enabled = True
        txt_descripcionnumerica.Enabled = True
        txt_posicionpantalla.Enabled = True
        bt_colorsubfamilia.Enabled = True
        picimagensubfamilia.Enabled = True
        Check_mostrarcaja_si.Enabled = True

    End Sub

    Sub deshabilitardatos()

        txt_nombresubfamilia.Enabled = False
        txt_descripcionnumerica.Enabled = False
        txt_posicionpantalla.Enabled = False
        bt_colorsubfamilia.Enabled = False
        picimagensubfamilia.Enabled = False
        Check_mostrarcaja_si.Enabled = False

    End Sub

    Private Sub bt_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancelar.Click
        codigos = 0
        PantallaInicial()
    End Sub

    Private Sub cmdmodificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdmodificar.Click

        NumDocum = codfamilia_sub
        tipo_accion = N(4825)
        bt_cancelar.Visible = True
        bt_aceptar.Visible = True
        cmdmodificar.Visible = False
        cmdnuevo.Visible = False
        cmdeliminar.Visible = False
        bt_salir.Visible = False
        ' Accept and cancel move into the slots of the hidden new and modify buttons.
        bt_aceptar.Top = cmdnuevo.Top
        bt_cancelar.Top = cmdmodificar.Top

        Check_mostrarcaja_si.Enabled = True


        cb_familias.Visible = True


        habilitardatos()
        buscarcodigofamilia()

        ' The combo has to be filled before SelectedIndex is set at the end of this method.
        cargardatoscombofamilia()

        lb_tipofamilia.Visible = False
        cb_familias.Top = lb_tipofamilia.Top
        cb_familias.Left = lb_tipofamilia.Left
        txt_nombresubfamilia.Focus()
        txt_nombresubfamilia.BackColor = color_foco
        txt_descripcionnumerica.BackColor = color_cajatexto
        ' Subtracts one from ultimafamilia, so 3 selects the third item, while 0 gives -1 and
        ' leaves nothing selected.
        cb_familias.SelectedIndex = ultimafamilia - 1
    End Sub
End Class
