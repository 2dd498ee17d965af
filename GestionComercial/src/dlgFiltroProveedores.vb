''' <summary>
''' Modal filter dialog for a supplier list: the caller shows it, then reads ok, and when it is True
''' uses filtro as extra WHERE text, orden as the ORDER BY clause and condiciones as a readable
''' summary. Cancel only clears ok, so filtro and orden keep their earlier values. The checkboxes
''' toggle which inputs are shown, while Aceptar reads the checkboxes themselves to decide which
''' conditions to build.
''' </summary>
Public Class dlgFiltroProveedores
    Public ok As Boolean
    ''' <summary>
    ''' Each condition starts with " AND ", so the caller must append it after an existing WHERE
    ''' clause.
    ''' </summary>
    Public filtro As String
    Public condiciones As String
    Public orden As String

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub chNombre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre.CheckedChanged
        If chNombre.Checked Then
            txtNombre.Visible = True
        Else
            txtNombre.Visible = False
        End If
    End Sub

    Private Sub chPoblacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPoblacion.CheckedChanged
        If chPoblacion.Checked Then
            lbPoblacion.Visible = True
            txtPoblacion.Visible = True
            lbProvincia.Visible = True
            txtProvincia.Visible = True
            lbPais.Visible = True
            txtPais.Visible = True

        Else
            lbPoblacion.Visible = False
            txtPoblacion.Visible = False
            lbProvincia.Visible = False
            txtProvincia.Visible = False
            lbPais.Visible = False
            txtPais.Visible = False
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim condNombre As String
        Dim condPoblacion As String
        Dim condProvincia As String
        Dim condPais As String
        Dim condText As String

        If chNombre.Checked Then
            condNombre = " AND Proveedores.Nombre like '%" & Replace(txtNombre.Text, "'", "''") & "%'"
            ' Text is appended to whatever condiciones already holds, one line per group.
            condiciones = condiciones & "Cliente : " & txtNombre.Text & vbNewLine
        Else
            condNombre = ""
        End If
        ' Applied only when chPoblacion is checked and the box holds text.
        If chPoblacion.Checked AndAlso txtPais.Text <> "" Then
            condPais = " AND Proveedores.Pais like '%" & Replace(txtPais.Text, "'", "''") & "%' "
            condText = condText + "País : " & txtPais.Text & " "
        End If
        If chPoblacion.Checked AndAlso txtProvincia.Text <> "" Then
            condProvincia = condProvincia + " AND Proveedores.Provincia  like '%" & Replace(txtProvincia.Text, "'", "''") & "%' "
            condText = condText + "Provincia : " & txtProvincia.Text & " "
        End If
        If chPoblacion.Checked AndAlso txtPoblacion.Text <> "" Then
            condPoblacion = condPoblacion + " AND Proveedores.Poblacion  like '%" & Replace(txtPoblacion.Text, "'", "''") & "%' "
            condText = condText + "Población : " & txtPoblacion.Text & " "
        End If

        ' condText stays Nothing when no location box has text, and Nothing compares equal to ""
        ' in VB, so no empty line is added.
        If condText <> "" Then
            condiciones = condiciones + condText & vbNewLine
        End If
        If cbOrden.SelectedIndex = 0 Then
            orden = " order by NProveedor"
        Else
            orden = " order by Nombre"
        End If

        ' Unset parts are Nothing and concatenate as empty. With only name Lopez and province
        ' Madrid, filtro becomes " AND Proveedores.Nombre like '%Lopez%' AND Proveedores.Provincia
        ' like '%Madrid%' ".
        filtro = condNombre & condPais & condProvincia & condPoblacion
        ok = True
        Me.Close()
    End Sub

    Private Sub dlgFiltroProveedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starts on the first entry, so accepting without changing it orders by NProveedor.
        cbOrden.SelectedIndex = 0
    End Sub
End Class
