''' <summary>
''' A dialog where the user picks an edition and optional modules, then reads back two code strings
''' through public fields. On Accept, ProDis is built by Module1.GenerarCodigoVersionAplicacion from
''' the radio and checkbox states, and Codigo3 depends only on the edition radio. The module group
''' is enabled only while rbVersionPymes is checked. The CheckedChanged handlers keep each PDA
''' module tied to its base module. Both fields start at "0000" and keep that value unless Accept is
''' clicked.
''' </summary>
Public Class dlgSeleccionarVersionGestion
    Public ProDis As String = "0000"
    Public Codigo3 As String = "0000"
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click


        ' The control states are passed by position, so their order must match the function's
        ' parameter list.
        ProDis = Module1.GenerarCodigoVersionAplicacion(rbVersionRepresentantes.Checked, rbVersionAutonomos.Checked, rbArticulosWeb.Checked, _
                                                ckModuloMultiempresa.Checked, ckModuloTallaColor.Checked, ckModuloProduccion.Checked, _
                                                ckModuloAlmacen.Checked, ckModuloPDAAlmacen.Checked, ckModuloRepresentantes.Checked, _
                                                ckModuloPDARepresentantes.Checked, ckModuloGestionTransportes.Checked, ckEnlaceTPV.Checked, _
                                                ckEnlaceWebVenta.Checked, ckIntrastat.Checked, ckControlLotes.Checked)
        ' Only rbGestionComercial decides Codigo3; the module choices never affect it.
        If rbGestionComercial.Checked Then
            Codigo3 = "0000"
        Else
            ' Any edition other than Gestión Comercial, currently Alvario, gives "9000".
            Codigo3 = "9000"

        End If
    End Sub

    Private Sub dlgSeleccionarVersionGestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Closing leaves ProDis and Codigo3 as they were, either "0000" or the values from an earlier
    ''' Accept.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' This runs on both checking and unchecking; on unchecking, the module controls are disabled
    ''' and handed to InicializarControles to reset.
    ''' </summary>
    Private Sub rbVersionPymes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVersionPymes.CheckedChanged

        If rbVersionPymes.Checked = True Then
            gbModulos.Enabled = True
        Else
            gbModulos.Enabled = False

            ModuloComun.InicializarControles(gbModulos)

        End If

    End Sub



    ''' <summary>
    ''' Setting Checked back to False raises this handler again, but the condition then fails, so it
    ''' does not loop.
    ''' </summary>
    Private Sub ckModuloPDAAlmacen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckModuloPDAAlmacen.CheckedChanged
        If rbVersionPymes.Checked = True Then
            If ckModuloPDAAlmacen.Checked = True And ckModuloAlmacen.Checked = False Then
                MsgBox("Atención: No se puede marar el módulo de PDA almacén sin tener marcado el módulo de almacén", MsgBoxStyle.Information)
                ckModuloPDAAlmacen.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same dependency rule as the warehouse PDA module, applied to representatives.
    ''' </summary>
    Private Sub ckModuloPDARepresentantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckModuloPDARepresentantes.CheckedChanged
        If rbVersionPymes.Checked = True Then
            If ckModuloPDARepresentantes.Checked = True And ckModuloRepresentantes.Checked = False Then
                MsgBox("Atención: No se puede marar el módulo de PDA representantes sin tener marcado el módulo de representantes", MsgBoxStyle.Information)
                ckModuloPDARepresentantes.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unticking the warehouse module silently unticks its PDA module, enforcing the dependency
    ''' from the other side.
    ''' </summary>
    Private Sub ckModuloAlmacen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckModuloAlmacen.CheckedChanged
        If rbVersionPymes.Checked = True Then
            If ckModuloPDAAlmacen.Checked = True And ckModuloAlmacen.Checked = False Then
                ckModuloPDAAlmacen.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same silent cascade as the warehouse handler, for the representatives PDA module.
    ''' </summary>
    Private Sub ckModuloRepresentantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckModuloRepresentantes.CheckedChanged
        If rbVersionPymes.Checked = True Then
            If ckModuloPDARepresentantes.Checked = True And ckModuloRepresentantes.Checked = False Then
                ckModuloPDARepresentantes.Checked = False
            End If
        End If
    End Sub
End Class
