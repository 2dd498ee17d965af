' Lets the user pick an article, size and colour and hands them back to the caller through public
' fields. CargarArticulos searches Articulos using the reference, name and code boxes and fills
' the Tabla list. Selecting a row loads its distinct sizes from StockArticulos, and selecting a
' size loads that size's colours. Aceptar validates all three choices, copies them into the
' fields, sets OK and closes. The caller should read OK before trusting the other fields. Enter
' moves focus in a fixed cycle: reference, name, code, list, size, colour, then back to reference.
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class dlgBuscadorArticulo
    ''' <summary>
    ''' True only after Aceptar passes every check; Cancelar sets it to False.
    ''' </summary>
    Public OK As Boolean
    Public NArticulo As String
    Public Referencia As String
    Public Nombre As String
    ''' <summary>
    ''' Filled from the size and colour combo texts when the dialog is accepted.
    ''' </summary>
    Public Talla, Color As String

    Private Sub dlgBuscadorArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Accept and cancel keys depend on ModoPda2: F22 and F21 when it is False, Enter and
        ' Escape when it is True.
        If (ModoPda2 = False And e.KeyCode = Keys.F21) Or (ModoPda2 = True And e.KeyCode = Keys.Escape) Then
            Cancelar()
        ElseIf (ModoPda2 = False And e.KeyCode = Keys.F22) Or (ModoPda2 = True And e.KeyCode = Keys.Enter) Then
            Aceptar()
        End If
    End Sub

    Private Sub dlgBuscadorArticulo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtReferencia.Focus()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub Cancelar()
        Me.OK = False
        Me.Close()
    End Sub

    Private Sub Aceptar()
        ' Checks run in order list, size, colour, and the first failure returns without closing,
        ' so OK and the fields stay unchanged.
        If Tabla.SelectedIndices.Count <= 0 Then
            MsgBox("Debe seleccionar un articulo de la lista para poder continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If cbTalla.Text = "" Then
            MsgBox("Debe seleccionar una talla de la lista para poder continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If cbColor.Text = "" Then
            MsgBox("Debe seleccionar un color de la lista para poder continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The row's Tag holds the article number, while the visible text holds the reference.
        Me.NArticulo = Tabla.Items(Me.Tabla.SelectedIndices(0)).Tag
        Me.Talla = cbTalla.Text
        Me.Color = cbColor.Text
        Me.Referencia = Tabla.Items(Me.Tabla.SelectedIndices(0)).Text
        ' SubItems(1) is the name column added in CargarArticulos.
        Me.Nombre = Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(1).Text
        Me.OK = True
        Me.Close()
    End Sub

    Private Sub txtReferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        'Cargar los codigos coincidentes con el texto de la referencia
        If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
            CargarArticulos()
        ElseIf txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            'Pasar al siguiente filtro
            txtNombre.Focus()
        End If
    End Sub

    Private Sub CargarArticulos()
        'Muestra una lista de articulos que coincidan con lo que haya en la tabla

        Dim Dt As DataSet
        ' The name is matched as a prefix and is case- and accent-insensitive, so "cami" matches
        ' "Camisa". Code and reference are matched anywhere, so "12" matches reference "A120".
        ' Single quotes are doubled before being placed in the SQL literals.
        ConsultaSQL("SELECT Articulos.Narticulo,Articulos.Referencia,Articulos.Nombre FROM Articulos WHERE Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Narticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' AND Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%' ORDER BY Referencia", Dt)
        ' With no matches it returns before Clear, so the list keeps the previous results.
        If Dt.Tables(0).Rows.Count <= 0 Then
            Exit Sub
        End If
        Tabla.BeginUpdate()
        Tabla.Items.Clear()
        For Each Fila As DataRow In Dt.Tables(0).Rows
            Dim Item As New System.Windows.Forms.ListViewItem
            Item.Text = ExtraeCampo(Fila.Item("Referencia"), "", "dd/MM/yy")
            Item.Tag = ExtraeCampo(Fila.Item("Narticulo"), "", "dd/MM/yy")
            Dim Nombre As String = ExtraeCampo(Fila.Item("Nombre"), "", "dd/MM/yy")
            Item.SubItems.Add(Nombre)
            Tabla.Items.Add(Item)
        Next
        Tabla.EndUpdate()
        Tabla.Focus()
        ' Selecting the first row fires Tabla_SelectedIndexChanged. That loads sizes, whose
        ' auto-selection in turn loads colours, so all three fields start filled.
        If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbTalla.Focus()
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedIndices.Count > 0 Then
            ' Passes the article number stored in the row's Tag.
            CargaComboTalla(Tabla.Items(Me.Tabla.SelectedIndices(0)).Tag)
        End If
    End Sub

    Private Sub CargaComboTalla(ByVal NArticulo As String)
        Dim Dt As DataSet

        ' Distinct sizes come only from StockArticulos rows for this article, so an article with
        ' no stock rows leaves the size list empty.
        ConsultaSQL("Select Distinct Talla from StockArticulos Where Narticulo='" & Replace(NArticulo, "'", "''") & "'", Dt)
        cbTalla.Items.Clear()
        For Each Fila As DataRow In Dt.Tables(0).Rows
            cbTalla.Items.Add((ExtraeCampo(Fila.Item("Talla"), "", "dd/MM/yy")))
        Next
        If cbTalla.Items.Count > 0 Then
            ' Changing from no selection to index 0 raises cbTalla_SelectedIndexChanged, which
            ' loads the colours.
            cbTalla.SelectedIndex = 0
        End If
    End Sub

    Private Sub CargaComboColor(ByVal NArticulo As String, ByVal Talla As String)
        Dim Dt As DataSet
        ' Colours are limited to stock rows matching both the article and the chosen size.
        ConsultaSQL("Select Distinct Color from StockArticulos Where Narticulo='" & Replace(NArticulo, "'", "''") & "' and Talla='" & Replace(Talla, "'", "''") & "'", Dt)
        cbColor.Items.Clear()
        For Each Fila As DataRow In Dt.Tables(0).Rows
            cbColor.Items.Add((ExtraeCampo(Fila.Item("Color"), "", "dd/MM/yy")))
        Next
        If cbTalla.Items.Count > 0 Then
            cbColor.SelectedIndex = 0
        End If
    End Sub

    Private Sub cbTalla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTalla.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbColor.Focus()
        End If
    End Sub

    Private Sub cbTalla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTalla.SelectedIndexChanged
        ' Both a size and a selected row are required, because the colour query needs the article
        ' number and the size.
        If cbTalla.Text <> "" AndAlso Tabla.SelectedIndices.Count > 0 Then
            CargaComboColor(Tabla.Items(Me.Tabla.SelectedIndices(0)).Tag, cbTalla.Text)
        End If
    End Sub

    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        'Cargar los codigos coincidentes con el texto del nombre
        If txtNombre.Text <> "" And e.KeyCode = Keys.Enter Then
            CargarArticulos()
        ElseIf txtNombre.Text = "" And e.KeyCode = Keys.Enter Then
            'Pasar al siguiente filtro
            txtCodigo.Focus()
        End If
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' This box searches even when empty. With all three filters empty, every pattern becomes
        ' '%', which returns every article whose three columns are not null.
        If e.KeyCode = Keys.Enter Then
            CargarArticulos()
        End If
    End Sub

    Private Sub cbColor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbColor.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter here wraps focus back to the reference box for a new search.
            txtReferencia.Focus()
        End If
    End Sub

    Private Sub cbColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbColor.SelectedIndexChanged

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        CargarArticulos()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged

    End Sub

End Class
