''' <summary>
''' A modal dialog for picking a raw material by code and entering a quantity. The caller presets
''' NMateria, Materia and Cantidad, which Load copies into the controls. After the dialog closes,
''' the caller reads Ok, NMateria, Materia, Cantidad and Coste. A code is resolved either by
''' pressing Enter in the code box or through the search dialog. Accept then re-reads that exact
''' code, and it closes only when the code has a row and a quantity is entered.
''' </summary>
Public Class dlgAñadirMateria
    Public Ok As Boolean
    Public NMateria As String
    Public Materia As String
    Public Cantidad As Double
    Public Coste As Double

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 5)
    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim ds As DataSet = New DataSet

        ' This is an exact match on the untrimmed box text, so it relies on the Enter lookup or
        ' the search having already put the full code there.
        ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMateriaPrima='" & Replace(Me.txtNArticulo.Text, "'", "''") & "'", ds)

        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe elegir una materia prima", MsgBoxStyle.Exclamation)
            txtNArticulo.Focus()

        Else
            ' Coste is set as soon as the code is found, even if the missing-quantity check then
            ' keeps the dialog open.
            Coste = ExtraeCampo(ds.Tables(0).Rows.Item(0)("costeMedio"), "0", "dd/MM/yy")
            If txtCantidad.Text = "" Then
                MsgBox("Debe especificar una cantidad", MsgBoxStyle.Exclamation)
                txtCantidad.Focus()
            Else
                NMateria = txtNArticulo.Text
                ' The name comes from this query's row, not from the label.
                Materia = ExtraeCampo(ds.Tables(0).Rows.Item(0)("Nombre"), "", "dd/MM/yy")
                ' The quantity text is converted implicitly to Double.
                Cantidad = txtCantidad.Text
                Ok = True
                Me.Close()
            End If

        End If
    End Sub

    Private Sub dlgAñadirMateria_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape goes through Cancel, so Ok ends up False.
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub txtNArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNArticulo.KeyDown
        Dim ds As DataSet = New DataSet

        ' Enter with text looks up the code, while Enter on an empty box opens the search dialog
        ' instead.
        If e.KeyCode = Keys.Enter And txtNArticulo.Text <> "" Then
            ' The LIKE pattern has no trailing %, so it matches codes ending in the typed text:
            ' "12" matches "12", "112" and "9912". The shortest comes first, so the typed code
            ' itself is taken when it exists, else the shortest code ending in it.
            ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMateriaPrima LIKE '%" & Replace(Trim(Me.txtNArticulo.Text), "'", "''") & "' ORDER BY LEN(NMateriaPrima)", ds)

            If ds.Tables(0).Rows.Count > 0 Then

                ' The typed suffix is replaced by the full matching code, for example "12" becomes
                ' "9912" when that is the shortest match, so Accept's exact query finds it.
                Me.txtNArticulo.Text = ExtraeCampo(ds.Tables(0).Rows.Item(0)("NMateriaPrima"), "", "dd/MM/yy")
                Me.lbArticulo.Text = ExtraeCampo(ds.Tables(0).Rows.Item(0)("Nombre"), "", "dd/MM/yy")

                lbUnidad.Text = ExtraeCampo(ds.Tables(0).Rows.Item(0)("Medida"), "", "dd/MM/yy")
            Else
                ' With no match, the code, name and unit are all cleared so no stale label stays
                ' shown.
                lbUnidad.Text = ""
                Me.txtNArticulo.Text = ""
                Me.lbArticulo.Text = ""
                Me.lbArticulo.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And txtNArticulo.Text = "" Then
            btnBuscar.PerformClick()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As dlgBuscador = New dlgBuscador
        Dim dsLocal As DataSet = New DataSet

        dlg.SeleccionMultiple = False
        dlg.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        dlg.Owner = Me
        dlg.ShowDialog()

        ' An empty Codigo means the search closed without a choice, and the current fields are
        ' kept.
        If dlg.Codigo <> "" Then
            Me.txtNArticulo.Text = dlg.Codigo
            ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMAteriaPrima='" & Replace(dlg.Codigo, "'", "''") & "'", dsLocal)
            If dsLocal.Tables(0).Rows.Count > 0 Then
                Me.lbArticulo.Text = ExtraeCampo(dsLocal.Tables(0).Rows.Item(0)("Nombre"), "", "dd/MM/yy")

                lbUnidad.Text = ExtraeCampo(dsLocal.Tables(0).Rows.Item(0)("Medida"), "", "dd/MM/yy")
            Else
                lbUnidad.Text = ""
                Me.txtNArticulo.Text = ""
                Me.lbArticulo.Text = ""
                Me.lbArticulo.Focus()
            End If
        End If
        ' Codigo has already been read, so the search dialog is released here.
        dlg.Dispose()
    End Sub

    Private Sub dlgAñadirMateria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNArticulo.Text = NMateria
        lbArticulo.Text = Materia
        ' A preset Cantidad of 0 shows "0", which counts as a non-empty quantity on Accept.
        txtCantidad.Text = Cantidad
    End Sub

End Class
