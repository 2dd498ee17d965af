''' <summary>
''' Edits the four stock entry and exit priority settings held in the shared Aplicacion object. On
''' load, the dialog replaces Aplicacion with a new clsAplicacion and checks one radio button per
''' priority from its ConfigEntradaSalidaStock. Accepting copies the choices back into that object,
''' rewrites the ConfigEntradaSalidaStock table as a single row, and replaces Aplicacion again.
''' Cancelling closes without touching either.
''' </summary>
Public Class dlgConfiguracionEntradaSalidaStock
    ''' <summary>
    ''' Closes without writing anything, so the values already in Aplicacion and in the table stay
    ''' as they were.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Each pair of radio buttons is exclusive, so testing one button is enough. An unchecked
        ' button here means its partner was chosen.
        If rbAlturaUbicacionEntrada.Checked = True Then
            Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraEntrada = clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion
        Else
            Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraEntrada = clsAplicacion.TiposPrioridadPrimeraStock.CantidadStock
        End If

        If rbMayorStockEntrada.Checked = True Then
            Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad
        Else
            Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MenorCantidad
        End If

        If rbAlturaUbicacionSalida.Checked = True Then
            Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraSalida = clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion
        Else
            Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraSalida = clsAplicacion.TiposPrioridadPrimeraStock.CantidadStock
        End If

        ' This pair is tested on its Menor button while the entry pair is tested on Mayor. Both
        ' still map correctly, because the Else branch assigns the other value.
        If rbMenorStockSalida.Checked = True Then
            Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MenorCantidad
        Else
            Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad
        End If

        ' Deleting every row before the insert leaves only the row written below. Reversing these
        ' two steps would erase the new row instead of the old one.
        EjecutaSQL("DELETE FROM ConfiguracionEntradaSalidaStock", True, Nothing, Nothing)

        EjecutaSQL("INSERT INTO ConfiguracionEntradaSalidaStock(PrioridadPrimeraEntrada,PrioridadSegundaEntrada,PrioridadPrimeraSalida,PrioridadSegundaSalida) VALUES('" & Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraEntrada & "','" & Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada & "','" & Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraSalida & "','" & Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida & "')", True, Nothing, Nothing)

        ' Aplicacion is replaced with a new instance once the row is saved, so later code does not
        ' keep using the object edited above.
        Aplicacion = New clsAplicacion

        Me.Close()
    End Sub

    Private Sub dlgConfiguracionEntradaSalidaStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Aplicacion = New clsAplicacion


        ' Any first priority other than AlturaUbicacion checks the CantidadStock button, which
        ' mirrors the Else branches in btnAceptar_Click.
        Select Case Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraEntrada
            Case clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion
                rbAlturaUbicacionEntrada.Checked = True
            Case Else
                rbCantidadStockEntrada.Checked = True
        End Select

        Select Case Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada
            Case clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad
                rbMayorStockEntrada.Checked = True
            Case Else
                rbMenorStockEntrada.Checked = True
        End Select


        Select Case Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraSalida
            Case clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion
                rbAlturaUbicacionSalida.Checked = True
            Case Else
                rbCantidadStockSalida.Checked = True
        End Select

        Select Case Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida
            Case clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad
                rbMayorStockSalida.Checked = True
            Case Else
                rbMenorStockSalida.Checked = True
        End Select

    End Sub
End Class
