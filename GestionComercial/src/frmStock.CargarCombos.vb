' Drives a stock screen with two tabs. On load it shows or hides controls by module flag and fills
' both location combos from the warehouse tables. It then shows the last regularization dates and
' starts a timer. The timer enables btnRegularizar whenever cambiado or cambiadoM is set. F2 and
' the regularize button send work to Regularizar or RegularizarM by selected tab, and closing asks
' for confirmation while that button is enabled.
Partial Public Class frmStock
    Inherits System.Windows.Forms.Form

    Private Sub frmStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendEnter(Me)
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' F2 only acts while the timer has left the button enabled, and unlike the button
                ' it regularizes just the selected tab.
                If btnRegularizar.Enabled = False Then Exit Select
                If TabControl1.SelectedIndex = 0 Then
                    Regularizar()
                ElseIf TabControl1.SelectedIndex = 1 Then
                    RegularizarM()
                End If
            Case Keys.F3
                Imprimir()

            Case Keys.F4
                Incrementar()

        End Select
    End Sub

    Private Sub frmStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without the size/color module the size and color cells are hidden and label printing is
        ' shown instead; with it, label printing is hidden.
        If moduloSinTallaColor Then
            cTallaArticulo.Visible = False
            cColorArticulo.Visible = False
            btnImprimirEtiq.Visible = True
            cNumEtiqArticulo.Visible = True
        Else
            btnImprimirEtiq.Visible = False
            cNumEtiqArticulo.Visible = False
        End If

        If Not moduloProduccion Then 'oculta la hoja de materias primas
            TabControl1.TabPages.Remove(TabPage2)
        End If

        ' cargado stays False while combos and dates are filled and becomes True only afterwards;
        ' the timer starts only after that.
        cargado = False
        block = True

        'estos datos tienen que estar muy alto, pues si se ejecuta en el constructor, no están cargados los datos.

        Me.MdiParent.Focus()

        'rellenanos el combo

        CargarCombos()

        CargaFechas()
        cargado = True
        Timer1.Enabled = True
        Timer1.Start()

    End Sub

    Private Sub CargarCombos()
        Dim t As DataSet = New DataSet
        Dim row As DataRow

        ' Both combos get the same placeholder at index 0 and then one entry per row, so their
        ' indexes line up.
        cbUbicacion.Items.Clear()
        cbUbicacionM.Items.Clear()
        cbUbicacion.Items.Add(" - Seleccione - ")
        cbUbicacionM.Items.Add(" - Seleccione - ")

        If moduloAlmacen Then
            ' With the warehouse module each active shelf height becomes one entry, ordered by
            ' warehouse, aisle, row and height, in the form "Name P.aisle H.row A.height-
            ' Cod.EAN".
            ConsultaSQL("SELECT Alturas.NAlmacen,Almacenes.Nombre AS Almacen,Alturas.nPasillo,Alturas.Hilera,Alturas.Altura,Alturas.EAN" & _
                        " FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where Alturas.Activo='True'" & _
                        " Order By Alturas.NAlmacen,Alturas.nPasillo,Alturas.Hilera,Alturas.Altura", t)
            For Each row In t.Tables(0).Rows
                cbUbicacion.Items.Add(ExtraeCampo(row("Almacen"), "", "dd/MM/yy") & " P." & ExtraeCampo(row("nPasillo"), "", "dd/MM/yy") & _
                                      " H." & ExtraeCampo(row("Hilera"), "", "dd/MM/yy") & _
                                      " A." & ExtraeCampo(row("Altura"), "", "dd/MM/yy") & "- Cod." & _
                                      ExtraeCampo(row("EAN"), "", "dd/MM/yy"))

                cbUbicacionM.Items.Add(ExtraeCampo(row("Almacen"), "", "dd/MM/yy") & " P." & ExtraeCampo(row("nPasillo"), "", "dd/MM/yy") & _
                                " H." & ExtraeCampo(row("Hilera"), "", "dd/MM/yy") & _
                                " A." & ExtraeCampo(row("Altura"), "", "dd/MM/yy") & "- Cod." & _
                                ExtraeCampo(row("EAN"), "", "dd/MM/yy"))
            Next
        Else
            ' Without the warehouse module each warehouse becomes one entry in the form "Name -
            ' Number".
            ConsultaSQL("SELECT NAlmacen,Nombre AS Almacen FROM Almacenes Order By NAlmacen", t)
            For Each row In t.Tables(0).Rows
                cbUbicacion.Items.Add(ExtraeCampo(row("Almacen"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("NAlmacen"), "", "dd/MM/yy"))
                cbUbicacionM.Items.Add(ExtraeCampo(row("Almacen"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("NAlmacen"), "", "dd/MM/yy"))
            Next
        End If

        ' Preselects the first real entry when any row was added; for example, three rows give a
        ' count of 4 and index 1. With no rows the placeholder stays selected.
        If cbUbicacion.Items.Count > 1 Then
            cbUbicacion.SelectedIndex = 1
            cbUbicacionM.SelectedIndex = 1
        Else
            cbUbicacion.SelectedIndex = 0
            cbUbicacionM.SelectedIndex = 0
        End If

    End Sub

    Private Sub CargaFechas()
        Dim t As DataSet = New DataSet
        ConsultaSQL("Select * from UltimaRegularizacionStock", t)
        ' Only the first row is read, with today's date passed as the default. With no rows both
        ' labels keep their previous text.
        If t.Tables(0).Rows.Count > 0 Then

            lbFecha.Text = CDate(ExtraeCampo(t.Tables(0).Rows(0)("UltimaArticulos"), Now.ToShortDateString, "dd/MM/yy")).ToShortDateString
            lbFechaM.Text = CDate(ExtraeCampo(t.Tables(0).Rows(0)("UltimaMaterias"), Now.ToShortDateString, "dd/MM/yy")).ToShortDateString
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Polls the change flags on each tick, so the button and the F2 and close checks follow
        ' them without explicit calls.
        If cambiado Or cambiadoM Then
            btnRegularizar.Enabled = True
        Else
            btnRegularizar.Enabled = False
        End If
    End Sub

    Private Sub frmStock_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' The enabled state of the regularize button is the unsaved-changes signal here.
        If btnRegularizar.Enabled = True Then
            If MsgBox("Los datos de las tablas han cambiado, ¿Desea salir sin guardar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If

    End Sub

    Private Sub btnRegularizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegularizar.Click
        ' Moving focus and calling EndEdit commits pending cell edits in both grids before
        ' regularizing reads them.
        Barra.Focus()
        TablaArticulos.EndEdit()
        TablaMaterias.EndEdit()
        ' Regularizes the selected tab first, then the other tab only if its change flag is set.
        If TabControl1.SelectedIndex = 0 Then
            Regularizar()
            If cambiadoM Then RegularizarM()
        ElseIf TabControl1.SelectedIndex = 1 Then
            RegularizarM()
            If cambiado Then Regularizar()
        End If

    End Sub

End Class
