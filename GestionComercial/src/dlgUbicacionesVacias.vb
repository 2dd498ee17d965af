''' <summary>
''' Shows the active warehouse locations (warehouse, aisle, row, height) that hold no stock,
''' optionally limited to one warehouse. Load fills the warehouse combo and then runs one query
''' through Filtrar. Later combo changes re-run Filtrar, but only after the cargando flag has been
''' cleared. Accepting with a selected row, by button or double-click, sets the public ok flag to
''' True and closes. Cancelling, directly or with Escape, sets ok to False.
''' </summary>
Public Class dlgUbicacionesVacias

    ''' <summary>
    ''' Starts True, so combo events raised before rellenaAlmacenes finishes never trigger a query.
    ''' </summary>
    Dim cargando = True

    Public ok As Boolean


    Private Sub dlgUbicacionesVacias_KeyDown(ByVal sender As Object, _
                        ByVal e As System.Windows.Forms.KeyEventArgs) _
                        Handles Me.KeyDown
        ' These keys reach the form because KeyPreview is True.
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If

    End Sub

    Private Sub dlgUbicacionesVacias_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        rellenaAlmacenes()
        Filtrar()
    End Sub

    Private Sub rellenaAlmacenes()
        ' Stops SelectedIndexChanged from querying while the list is rebuilt. Load calls Filtrar
        ' once itself afterwards.
        cargando = True
        cmbAlmacenes.Items.Clear()

        Dim Dataset As New DataSet

        ' This entry is index 0, which Filtrar treats as "no warehouse filter", so real warehouses
        ' start at index 1.
        cmbAlmacenes.Items.Add("   -  TODOS  -    ")


        ' Sorting ISNULL(Defecto,'0') descending places warehouses with a Defecto value ahead of
        ' those without one, since NULL is compared as '0'.
        ConsultaSQL("Select * from almacenes Order by ISNULL(Defecto,'0') DESC", Dataset)

        For Each row As DataRow In Dataset.Tables(0).Rows

            cmbAlmacenes.Items.Add(row("nAlmacen") & " - " & row("nombre"))

        Next


        If cmbAlmacenes.Items.Count > 0 Then
            cmbAlmacenes.SelectedIndex = 0
        End If

        cargando = False

    End Sub

    Private Sub cmbAlmacenes_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAlmacenes.SelectedIndexChanged
        If Not cargando Then Filtrar()
    End Sub

    Private Sub Filtrar()
        Dim Dataset As DataSet

        Dim filtroAlmacen As String


        If cmbAlmacenes.SelectedIndex > 0 Then
            ' Uses the first two characters of the combo text as the warehouse number, so "03 -
            ' Central" filters on '03'. Any quote is doubled before it is concatenated into the
            ' SQL.
            filtroAlmacen = " and Alturas.NAlmacen='" & Replace(Mid(cmbAlmacenes.Text, 1, 2), "'", "''") & "'"
        Else
            filtroAlmacen = ""
        End If

        ' Cleared first so each filter run replaces the list instead of appending to it.
        dgUbicaciones.Rows.Clear()

        ' The LEFT JOIN with HAVING Sum = 0 lists both locations with no StockUbicacion rows (a
        ' NULL sum becomes 0) and locations whose quantities net to zero. Rows with a NULL Activo
        ' are excluded.
        ConsultaSQL("Select Almacenes.Nombre AS Almacen,Alturas.NAlmacen,Alturas.NPAsillo,Alturas.Hilera,Alturas.Altura " & _
                 "from Alturas  LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=Alturas.NAlmacen " & _
                    "LEFT OUTER JOIN StockUbicacion ON StockUbicacion.NAlmacen=Alturas.NAlmacen AND StockUbicacion.NPasillo=Alturas.NPasillo AND StockUbicacion.Hilera=Alturas.Hilera  AND StockUbicacion.Altura=Alturas.Altura " & _
                   "Where isNull(alturas.Activo,'False')='True'  " & filtroAlmacen & " " & _
                   "GROUP BY Almacenes.Nombre ,Alturas.NAlmacen,Alturas.NPAsillo,Alturas.Hilera,Alturas.Altura  " & _
                    "HAVING  isNull(Sum(StockUbicacion.Cantidad),0)=0 " & _
                    "ORDER BY NAlmacen,NPasillo,Hilera,Altura ", Dataset)

        For Each row As DataRow In Dataset.Tables(0).Rows

            dgUbicaciones.Rows.Add()
            ' The row just added is addressed as the last one, and the cell shows number and name
            ' joined as "number - name".
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cAlmacen.Name).Value = ExtraeCampo(row("nAlmacen"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("Almacen"), "", "dd/MM/yy")

            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cPasillo.Name).Value = ExtraeCampo(row("NPasillo"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cHilera.Name).Value = ExtraeCampo(row("Hilera"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cAltura.Name).Value = ExtraeCampo(row("Altura"), "", "dd/MM/yy")
        Next
    End Sub

    Private Sub dgUbicaciones_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellDoubleClick
        btnAceptar.PerformClick()
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click

        ' Accepting needs a selected row. Otherwise the dialog stays open and ok is unchanged.
        If dgUbicaciones.SelectedRows.Count <= 0 Then Exit Sub

        ok = True


        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        ' Escape also ends here, because KeyDown calls PerformClick on this button.
        ok = False
        Me.Close()
    End Sub
End Class
