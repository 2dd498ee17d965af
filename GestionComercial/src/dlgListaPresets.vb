' Lists the printer presets stored in the registry for the label printer named in local data, and
' returns the chosen preset's DEVMODE bytes and name. On load, each preset's number and name fill
' Tabla, with its DEVMODE bytes kept in the item's Tag. Guardar copies the selected item into
' Preset and NomPreset and closes with OK, while Cerrar closes with Cancel, so callers should read
' those fields only after OK.
Imports Microsoft.Win32

Public Class dlgListaPresets
    Private RutaRegistroPlantilla = "SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Print\\Printers\\"
    Public Preset() As Byte
    Public NomPreset As String


    Private Sub LeerRegistroPlantilla()
        Dim datNombreImpresora As Byte()
        Dim StrDescriptionPreset As String
        Dim NumDiseño As String
        Dim datosLoc As New clsDatosLocales
        Dim FilImpresoraEtiquetas As dsDatosLocales.ImpresoraEtiquetasRow
        ' Only the first ImpresoraEtiquetas row is used; its printer name becomes part of the
        ' registry subkey path.
        FilImpresoraEtiquetas = datosLoc.DatosLocales.ImpresoraEtiquetas(0)
        Dim StrPrinterDriverData As String = FilImpresoraEtiquetas.NombreImpresora

        Dim RegistroPlantilla As RegistryKey

        RegistroPlantilla = Registry.LocalMachine.OpenSubKey(RutaRegistroPlantilla & StrPrinterDriverData & "\\PrinterDriverData\\Presets\\", False)

        If RegistroPlantilla Is Nothing Then
            MsgBox("No se encuentra la plantilla. Revise la impresora seleccionada.")
        Else
            If Not RegistroPlantilla Is Nothing Then
                ' Presets are numbered from 1 to ValueCount minus 2; for example, 8 values under
                ' the key give presets 01 to 06.
                Dim NumerodeDescriptores As Integer = RegistroPlantilla.ValueCount - 2
                For I As Integer = 1 To NumerodeDescriptores
                    ' Cleared for each number so a preset without a DEVMODE value gets Nothing
                    ' rather than the previous preset's bytes.
                    datNombreImpresora = Nothing
                    For Each n As String In RegistroPlantilla.GetValueNames
                        Select Case n
                            Case "Preset " & RellenaCar(I, 2, "0") & ": Description"

                            Case "Preset " & RellenaCar(I, 2, "0") & ": DEVMODE"
                                datNombreImpresora = RegistroPlantilla.GetValue("Preset " & RellenaCar(I, 2, "0") & ": DEVMODE", Nothing)
                            Case "Preset " & RellenaCar(I, 2, "0") & ": Name"
                                StrDescriptionPreset = RegistroPlantilla.GetValue("Preset " & RellenaCar(I, 2, "0") & ": Name", "")
                                NumDiseño = I
                        End Select
                    Next
                    ' NumDiseño only changes when a Name value matches the current number, so a
                    ' number with no Name value adds no row.
                    If CDbl(NumDiseño) = I Then
                        With Tabla.Items.Add(NumDiseño)
                            .SubItems.Add(StrDescriptionPreset)
                            ' The Tag holds the DEVMODE bytes that Guardar returns in Preset.
                            .Tag = datNombreImpresora
                        End With
                    End If
                Next
            End If
            RegistroPlantilla.Close()
        End If

    End Sub

    Private Sub dlgListaPresets_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LeerRegistroPlantilla()


    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        If Tabla.SelectedItems.Count = 0 Then
            MsgBox("Debe seleccionar un diseño")
            Exit Sub
        End If
   
        Preset = Tabla.SelectedItems(0).Tag
        NomPreset = Tabla.SelectedItems(0).SubItems(cNomDiseño.Index).Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
