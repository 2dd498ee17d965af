''' <summary>
''' The tree of families and subfamilies (Tag holds each code) to tick the web families of the
''' selected articles; the caller reads ArbolFamilias after an OK result.
''' </summary>
Public Class dlgAsignarFamiliasArticuloWeb

    ''' <summary>
    ''' Builds a two-level tree from two queries. For each family every subfamily row is scanned, so
    ''' a subfamily whose family code matches no family row never appears.
    ''' </summary>
    Private Sub dlgAsignarFamiliasArticuloWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TablaFamilias As New DataTable
        Dim TablaSubFamilias As New DataTable
        ConsultaSQL("SELECT NFamilia, Nombre FROM Familias ORDER BY NFamilia", TablaFamilias, -1)
        ConsultaSQL("SELECT NFamilia, NSubfamilia, Nombre FROM SubFamilias ORDER BY NFamilia, NSubfamilia", TablaSubFamilias, -1)
        For Each FilaF As DataRow In TablaFamilias.Rows
            Dim NFamilia As String = CStr(ExtraeCampo(FilaF("NFamilia"), "", "dd/MM/yy"))
            ' The family code is both the node key and its Tag, so a node can be found by key or
            ' read through Tag.
            Dim NodoFamilia As TreeNode = ArbolFamilias.Nodes.Add(NFamilia, CStr(ExtraeCampo(FilaF("Nombre"), "", "dd/MM/yy")))
            NodoFamilia.Tag = NFamilia
            For Each FilaSF As DataRow In TablaSubFamilias.Rows
                If CStr(ExtraeCampo(FilaSF("NFamilia"), "", "dd/MM/yy")) = NFamilia Then
                    Dim NodoSub As TreeNode = NodoFamilia.Nodes.Add(CStr(ExtraeCampo(FilaSF("NSubfamilia"), "", "dd/MM/yy")), CStr(ExtraeCampo(FilaSF("Nombre"), "", "dd/MM/yy")))
                    ' A subfamily Tag holds only the subfamily code; its family code is reached
                    ' through the parent node's Tag.
                    NodoSub.Tag = CStr(ExtraeCampo(FilaSF("NSubfamilia"), "", "dd/MM/yy"))
                End If
            Next
        Next
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Accepting reads nothing; the caller inspects the checked nodes of ArbolFamilias itself.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
