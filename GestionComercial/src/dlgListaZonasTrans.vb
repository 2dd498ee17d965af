' Lists the zones and carriers already linked to a country and province, and adds a town to the
' zones the user ticks. Load reads PoblacionesZona filtered by NPais and NProvincia, and Aceptar
' inserts one PoblacionesZona row per checked item. The caller must set NPais, NProvincia and
' NPoblacion before showing the dialog.
Imports System.Data.SqlClient
Public Class dlgListaZonasTrans
    ''' <summary>
    ''' Only Cancelar assigns ok, and it sets it to False.
    ''' </summary>
    Public ok As Boolean
    Public NProvincia As String, NPais As String, NPoblacion As String

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False : Close()
    End Sub

    Private Sub dlgListaZonasTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsAux As New DataSet, dr As DataRow

        ' DISTINCT keeps one row per zone and carrier pair, even when several towns of the
        ' province share that pair.
        ConsultaSQL("SELECT DISTINCT Zonas.NZona, " & _
                    " Zonas.Nombre, Transportistas.NTransportista, " & _
                    "Transportistas.Nombre AS Transportista " & _
                    " FROM PoblacionesZona INNER JOIN " & _
                    " Zonas ON PoblacionesZona.NZona = Zonas.NZona " & _
                    "AND PoblacionesZona.NTransportista = Zonas.NTransportista INNER JOIN " & _
                    " Transportistas ON Zonas.NTransportista = Transportistas.NTransportista " & _
                    "Where PoblacionesZona.NPais='" & Replace(NPais, "'", "''") & "' and PoblacionesZona.NProvincia='" & Replace(NProvincia, "'", "''") & "'", dsAux)

        lstZonas.BeginUpdate()
        lstZonas.Items.Clear()
        For Each dr In dsAux.Tables(0).Rows
            lstZonas.Items.Add(ExtraeCampo(dr("NZona")))
            lstZonas.Items(lstZonas.Items.Count - 1).SubItems.Add(ExtraeCampo(dr("Nombre")))
            ' The third column reads "code - name", and Aceptar later takes the carrier code back
            ' from this text.
            lstZonas.Items(lstZonas.Items.Count - 1).SubItems.Add(ExtraeCampo(dr("NTransportista")) & " - " & ExtraeCampo(dr("Transportista")))
        Next
        lstZonas.EndUpdate()

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim bAux As Boolean, item As ListViewItem

        bAux = False
        For Each item In lstZonas.Items
            If item.Checked = True Then bAux = True : Exit For
        Next item

        If bAux Then
            ' Answering No returns without closing, so the dialog stays open.
            If MsgBox("Se va a instertar la población en las zonas seleccionadas,¿Desea continuar?", vbYesNo) = vbNo Then Exit Sub
            For Each item In lstZonas.Items
                If item.Checked = True Then
                    ' The first two characters of the carrier column become NTransportista, so "05
                    ' - Name" yields "05".
                    EjecutaSQL("Insert into PoblacionesZona (NTransportista,NZona,NPais,NProvincia,NPoblacion) values ('" & _
                        Replace(Strings.Left(item.SubItems(2).Text, 2), "'", "''") & "','" & Replace(item.SubItems(0).Text, "'", "''") & "','" & Replace(NPais, "'", "''") & "','" & Replace(NProvincia, "'", "''") & "','" & Replace(NPoblacion, "'", "''") & "')", True)
                End If
            Next item
        End If

        ' Close runs whether or not any item was checked.
        Close()

    End Sub

End Class
