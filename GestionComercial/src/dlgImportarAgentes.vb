' Builds a customer list from the main database, then looks each customer up by tax id in a chosen
' Access file to fetch agent and tariff names, and finally writes matching tariff and
' representative numbers back to the main Clientes table. Load fills the list, choosing a file
' fills columns 3 and 4, and the transfer button reads those columns for checked rows and writes
' failures to column 5. All three steps index the six list columns by position: number, name, tax
' id, agent, tariff and status.
Imports System.Data
Imports System.Data.Common
Imports System.Data.OleDb
Public Class dlgImportarAgentes
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        ' Muestra el cuadro de diálogo para abrir archivos
        If Abrir.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtRuta.Text = Abrir.FileName
            CargaClientesOrigen(txtRuta.Text)
        End If
    End Sub

    ''' <summary>
    ''' Appends one row per customer without clearing the list first, so it is meant to run only
    ''' once, from Load.
    ''' </summary>
    Private Sub CargaClientes()
        Lista.BeginUpdate()

        Dim Datos As New DataSet

        barra.Minimum = 0

        ConsultaSQL("SELECT NCliente,Nombre,Nif From Clientes Order By NCliente", Datos)
        If Datos.Tables.Count > 0 Then
            ' The counter is incremented before being assigned, so with 3 rows the bar shows 1, 2,
            ' 3 and ends exactly at Maximum.
            barra.Maximum = Datos.Tables(0).Rows.Count
            Dim i As Integer = 0
            For Each row As DataRow In Datos.Tables(0).Rows
                Lista.Items.Add(ExtraeCampo(row("NCliente"), "", "dd/MM/yy"))
                Lista.Items(Lista.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy"))
                Lista.Items(Lista.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Nif"), "", "dd/MM/yy"))
                ' These three empty subitems reserve indices 3, 4 and 5, which the other methods
                ' write without checking the count.
                Lista.Items(Lista.Items.Count - 1).SubItems.Add("")
                Lista.Items(Lista.Items.Count - 1).SubItems.Add("")
                Lista.Items(Lista.Items.Count - 1).SubItems.Add("")

                i += 1
                barra.Value = i
            Next
        End If
        barra.Value = 0


        Lista.EndUpdate()

    End Sub

    ''' <summary>
    ''' Matches each row's tax id (subitem 2) against Clientes.CIF in the Access file and copies the
    ''' first match's agent and tariff names into columns 3 and 4; rows with no match get both
    ''' cleared.
    ''' </summary>
    Private Sub CargaClientesOrigen(ByVal Ruta As String)
        Dim Datos As DataSet
        If Not System.IO.File.Exists(txtRuta.Text) Then
            MsgBox("Debe indicar un archivo valido de base de datos")
            txtRuta.Focus()
            Return
        End If
        Lista.BeginUpdate()
        Datos = New DataSet
        barra.Minimum = 0
        ' Here the value is assigned before incrementing, so it runs 0 to Count-1 and never
        ' exceeds Maximum.
        barra.Maximum = Lista.Items.Count

        Dim i As Integer = 0
        For Each Elem As ListViewItem In Lista.Items
            ' A fresh DataSet each pass matters because ConsultaAccess leaves Datos untouched on
            ' any error, so a failed lookup clears the row instead of repeating the previous
            ' customer's values.
            Datos = New DataSet
            ConsultaAccess("SELECT [Cabecera Tarifas].descripcion As Tarifa, Agentes.Nombre As Agente " & _
                " FROM (Clientes LEFT JOIN Agentes ON Clientes.Agente = Agentes.Codigo) LEFT JOIN [Cabecera Tarifas] ON Clientes.Tarifa = [Cabecera Tarifas].codigo " & _
                " Where Clientes.CIF='" & Replace(Elem.SubItems(2).Text, "'", "''") & "'", Datos, Ruta)
            If Datos.Tables.Count > 0 AndAlso Datos.Tables(0).Rows.Count > 0 Then
                Elem.SubItems(3).Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Agente"), "", "dd/MM/yy")
                Elem.SubItems(4).Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Tarifa"), "", "dd/MM/yy")
            Else
                Elem.SubItems(3).Text = ""
                Elem.SubItems(4).Text = ""
            End If
            barra.Value = i
            i += 1
        Next
        barra.Value = 0

        Lista.EndUpdate()
    End Sub
    ''' <summary>
    ''' Opens a Jet OLE DB connection to the given file and fills a new DataSet, replacing the ByRef
    ''' Datos only after Fill succeeds. Every failure is reported in a message box rather than
    ''' thrown.
    ''' </summary>
    Sub ConsultaAccess(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)
        Dim sqlDa As OleDb.OleDbDataAdapter
        Dim olecb As OleDb.OleDbCommandBuilder
        Dim oleCnx As OleDb.OleDbConnection
        Dim Tabla As New DataSet
        Dim strConnectionString As String
        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & RutaArchivo
        Dim dsOut As New DataSet
        Try
            oleCnx = New OleDb.OleDbConnection(strConnectionString)
        Catch ex As Exception
            MessageBox.Show("Error al crear la conexión:" & vbCrLf & ex.Message)
            Return
        End Try
        Try
            oleCnx.Open()
        Catch ex As Exception
            MessageBox.Show("Error al abrir la conexión:" & vbCrLf & ex.Message)
            Return
        End Try

        sqlDa = New OleDb.OleDbDataAdapter(Consulta, oleCnx)

        olecb = New OleDb.OleDbCommandBuilder(sqlDa)
        ' AddWithKey also loads primary key information into the filled table.
        sqlDa.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Try
            sqlDa.Fill(Tabla)
            Datos = Tabla
        Catch ex As Exception
            MessageBox.Show("Error en Fill:" & vbCrLf & ex.Message)
        Finally
            ' Close runs only once Open has succeeded, since the earlier failures return before
            ' this Try.
            oleCnx.Close()
        End Try
    End Sub
    Private Sub dlgImportarAgentes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
        CargaClientes()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Checks or unchecks every row to match the box.
    ''' </summary>
    Private Sub chTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTodos.CheckedChanged
        If chTodos.Checked Then
            For i As Integer = 0 To Lista.Items.Count - 1
                Lista.Items(i).Checked = True
            Next
        Else
            For i As Integer = 0 To Lista.Items.Count - 1
                Lista.Items(i).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' For each checked row, resolves the tariff name (column 4) and agent name (column 3) to
    ''' numbers in the main database and updates that customer by its number in column 0.
    ''' </summary>
    Private Sub btnTraspasar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTraspasar.Click
        If MsgBox("Se va ha proceder a realizar el traspaso de agentes y representantes, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If


        Dim Datos As New DataSet
        Dim NNuevoCliente As String

        ConsultaSQL("Select max(NCLiente)+1 from Clientes", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            NNuevoCliente = Format(CInt(ExtraeCampo(Datos.Tables(0).Rows(0)(0), 1, "dd/MM/yy")), "000000")
        End If


        barra.Minimum = 0
        barra.Maximum = Lista.CheckedItems.Count

        Dim i As Integer = 0
        ' Datos is passed to every lookup in this loop without being recreated.
        For Each Elem As ListViewItem In Lista.CheckedItems
            ConsultaSQL("Select NTarifa from Tarifas Where Nombre='" & Replace(Elem.SubItems(4).Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("Update Clientes Set NTarifa='" & ExtraeCampo(Datos.Tables(0).Rows(0)("NTarifa"), "", "dd/MM/yy") & "' Where NCLiente='" & Replace(Elem.SubItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
                ' A successful tariff lookup resets the status, and the representative step only
                ' appends to it.
                Elem.SubItems(5).Text = ""
                Application.DoEvents()
            Else
                Elem.SubItems(5).Text = "Fallo Tarifa "
                Application.DoEvents()
            End If
            ConsultaSQL("Select NRepresentante from Representantes Where Nombre='" & Replace(Elem.SubItems(3).Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("Update Clientes Set NRepresentante='" & ExtraeCampo(Datos.Tables(0).Rows(0)("NRepresentante"), "", "dd/MM/yy") & "'  Where NCLiente='" & Replace(Elem.SubItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
                Application.DoEvents()
            Else
                ' Appending lets one row show both failures, e.g. "Fallo Tarifa Fallo
                ' Representante ".
                Elem.SubItems(5).Text = Elem.SubItems(5).Text & "Fallo Representante "
                Application.DoEvents()
            End If
            i += 1
            barra.Value = i
        Next
        ' This message is shown after the loop whatever failures were written to column 5.
        MsgBox("Importación realizada correctamente", MsgBoxStyle.Information)
    End Sub

End Class
