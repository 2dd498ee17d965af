Imports System.Data.SqlClient

''' <summary>
''' Shows and edits the properties of one warehouse location (height level): its size, the
''' weight it takes and the measures (units) it admits. The caller passes the location, and after
''' Aceptar (ok) stores txtAlto, txtAncho, txtLargo, txtPeso and the measures listed in Tabla.
''' </summary>
Public Class dlgPropiedadesUbicacion
    ''' <summary>
    ''' Together with nPasillo, hilera and altura, the caller must set this before the form loads;
    ''' Consultar sends all four as the query parameters, so unset values stay "" and match no
    ''' location.
    ''' </summary>
    Public NAlmacen As String = ""
    Public NomAlmacen As String = ""
    Public nPasillo As String = ""
    Public hilera As String = ""
    Public altura As String = ""
    ''' <summary>
    ''' Set True by Aceptar and False by Cancelar; closing the form any other way leaves it at its
    ''' last value, False on a new instance.
    ''' </summary>
    Public ok As Boolean

    ''' <summary>
    ''' Reads one query about this location; its values travel as parameters.
    ''' </summary>
    Private Function Consultar(ByVal Sql As String) As DataTable
        Return ConsultaSQLParametros(Sql, New SqlParameter("@NAlmacen", NAlmacen), New SqlParameter("@NPasillo", nPasillo), New SqlParameter("@Hilera", hilera), New SqlParameter("@Altura", altura))
    End Function

    Private Sub dlgPropiedadesUbicacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbUbicacion.Text = "Almacén " & NAlmacen & " - " & NomAlmacen & "   Pasillo " & nPasillo & "  Hilera " & hilera & "  Altura " & altura

        Dim dt As DataTable = Consultar("SELECT Alto, Ancho, Largo, Peso FROM Alturas WHERE NAlmacen=@NAlmacen AND NPasillo=@NPasillo AND Hilera=@Hilera AND Altura=@Altura")
        ' With no Alturas row for the location, the four size and weight fields stay empty; with
        ' more than one row, only the first is shown.
        If dt.Rows.Count > 0 Then
            txtAlto.Text = CStr(ExtraeCampo(dt.Rows(0)("Alto"), "", "dd/MM/yy"))
            txtAncho.Text = CStr(ExtraeCampo(dt.Rows(0)("Ancho"), "", "dd/MM/yy"))
            txtLargo.Text = CStr(ExtraeCampo(dt.Rows(0)("Largo"), "", "dd/MM/yy"))
            txtPeso.Text = CStr(ExtraeCampo(dt.Rows(0)("Peso"), "", "dd/MM/yy"))
        End If
        ' Tabla starts with the measures already stored for this location, while cbMedidas, filled
        ' below, offers every unit in UnidadesMedida to add.
        For Each Fila As DataRow In Consultar("SELECT NMedida FROM MedidasAltura WHERE NAlmacen=@NAlmacen AND NPasillo=@NPasillo AND Hilera=@Hilera AND Altura=@Altura").Rows
            Tabla.Items.Add(CStr(ExtraeCampo(Fila("NMedida"), "", "dd/MM/yy")))
        Next

        Dim dtMedidas As New DataTable
        ConsultaSQL("SELECT NMedida FROM UnidadesMedida ORDER BY NMedida", dtMedidas, -1)
        For Each Fila As DataRow In dtMedidas.Rows
            cbMedidas.Items.Add(CStr(ExtraeCampo(Fila("NMedida"), "", "dd/MM/yy")))
        Next
    End Sub

    Private Sub txtNumero_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAlto.TextChanged, txtAncho.TextChanged, txtLargo.TextChanged, txtPeso.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnAñadirMedida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirMedida.Click
        ' An empty choice adds nothing, and the loop refuses a measure whose text already equals a
        ' listed item, so Tabla holds each measure once.
        If cbMedidas.Text = "" Then Exit Sub
        For Each li As ListViewItem In Tabla.Items
            If li.Text = cbMedidas.Text Then Exit Sub
        Next
        Tabla.Items.Add(cbMedidas.Text)
    End Sub

    Private Sub btnQuitarMedida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarMedida.Click
        ' Only the selected items are removed; with nothing selected the button does nothing.
        For Each li As ListViewItem In Tabla.SelectedItems
            li.Remove()
        Next
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Nothing is written to the database here: the caller reads the fields and Tabla after the
        ' form closes and stores them.
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
End Class
