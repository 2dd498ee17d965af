''' <summary>
''' Lets the user choose the representative assigned to one invoice and saves that choice to the
''' Facturas table. The caller sets NFactura before the form loads and reads ok after it closes; ok
''' becomes True only after the update runs, and False on cancel. On load, the combo is filled with
''' "&lt;NINGUNO&gt;" plus each representative as "Name - Code". The selection then comes from the
''' invoice, else from the client's default, else the first entry. On accept, the code is parsed
''' back out of the combo text.
''' </summary>
Public Class dlgCambiarRepresentante

    ''' <summary>
    ''' Invoice key; Load queries with it, so it must be set before the form is shown. Single quotes
    ''' are doubled before it goes into SQL.
    ''' </summary>
    Public NFactura As String
    Public ok As Boolean

    Private Sub dlgCambiarRepresentante_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ds As New DataSet
        Dim DsCliente As New DataSet

        CargarComboRepresentantes()

        ConsultaSQL("SELECT *, Representantes.Nombre As Representante From  Facturas LEFT OUTER JOIN   Representantes ON Facturas.NRepresentante = Representantes.NRepresentante WHERE NFactura='" & Replace(NFactura, "'", "''") & "'", Ds)

        ' If no invoice matches, the combo keeps the "<NINGUNO>" selection made by
        ' CargarComboRepresentantes.
        If Ds.Tables(0).Rows.Count > 0 Then
            ' Representante is the joined name column, so it is empty when the invoice has no
            ' representative code or the code matches no representative.
            If ExtraeCampo(Ds.Tables(0).Rows(0)("Representante"), "", "dd/MM/yy") <> "" Then
                'Si la factura tiene un representante seleccionado
                cbRepresentante.Text = ExtraeCampo(Ds.Tables(0).Rows(0)("Representante"), "", "dd/MM/yy") & " - " & ExtraeCampo(Ds.Tables(0).Rows(0)("NRepresentante"), "", "dd/MM/yy")
            Else
                'Coger el representante predeterminado del cliente
                ConsultaSQL("SELECT *, Representantes.Nombre As Representante FROM Clientes  LEFT OUTER JOIN Representantes ON CLientes.NRepresentante=Representantes.Nrepresentante  WHERE NCliente='" + Replace(ExtraeCampo(Ds.Tables(0).Rows(0)("NCliente"), "", "dd/MM/yy"), "'", "''") + "'", DsCliente)

                ' When the client has no representative either, index 0 is selected, which is
                ' "<NINGUNO>".
                If ExtraeCampo(DsCliente.Tables(0).Rows(0)("Representante"), "", "dd/MM/yy") <> "" Then
                    'Si el cliente tiene un representante seleccionado
                    cbRepresentante.Text = ExtraeCampo(DsCliente.Tables(0).Rows(0)("Representante"), "", "dd/MM/yy") & " - " & ExtraeCampo(DsCliente.Tables(0).Rows(0)("NRepresentante"), "", "dd/MM/yy")
                Else
                    'Si no coge el primero de la lista.
                    cbRepresentante.SelectedIndex = 0
                End If

            End If
        End If


    End Sub

    Private Sub CargarComboRepresentantes()
        Dim DsTipoPago As New DataSet


        cbRepresentante.Items.Clear()

        ' This entry has no " - ", so btnAceptar saves an empty code for it.
        cbRepresentante.Items.Add("<NINGUNO>")

        ConsultaSQL("SELECT Nombre,NRepresentante FROM Representantes", DsTipoPago)
        For Each fila As DataRow In DsTipoPago.Tables(0).Rows
            cbRepresentante.Items.Add(ExtraeCampo(fila("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(fila("NRepresentante"), "", "dd/MM/yy"))
        Next

        cbRepresentante.SelectedIndex = 0
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.ok = False
        Me.Close()
    End Sub

    Private Sub btnRepresentantes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRepresentantes.Click
        Dim dlgrepre As New dlgRepresentantes

        dlgrepre.Origen = True

        dlgrepre.Owner = Me
        dlgrepre.ShowDialog()

        If dlgrepre.Ok Then
            ' The list is reloaded first so that a representative just created in
            ' dlgRepresentantes appears among the items.
            CargarComboRepresentantes()
            ' The text must follow the same "Name - Code" pattern as the combo items, or
            ' btnAceptar would parse a wrong code.
            cbRepresentante.Text = dlgrepre.Descripcion & " - " & dlgrepre.Codigo
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The code saved is the text after the last " - " of the combo text, so "Name - 07" writes "07";
        ' the <NINGUNO> entry writes an empty code.
        Dim Codigo As String = ""
        Dim Pos As Integer = InStrRev(cbRepresentante.Text, " - ")
        If Pos > 0 Then Codigo = Mid(cbRepresentante.Text, Pos + 3)
        ' The code is written as a quoted string and may be empty.
        EjecutaSQL("Update Facturas set NRepresentante='" & Replace(Codigo, "'", "''") & "' Where NFactura='" & Replace(NFactura, "'", "''") & "'", True, Nothing, Nothing)
        ok = True

        Me.Close()
    End Sub

End Class
