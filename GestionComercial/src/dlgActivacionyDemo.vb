''' <summary>
''' Lets the user either run a demo or activate a license, each through its own child dialog, and
''' stores the resulting product version and client code in public fields. When the form closes, an
''' empty version ends the application unless a license change is underway. During a license change
''' with a version set, it reloads the version, permissions and main menu.
''' </summary>
Public Class dlgActivacionyDemo
    Public VersProd As String = "0000"
    Public Codigo3 As String = "0000"
    Public CambioLicencia As Boolean = False

    Private Sub btnDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDemo.Click
        Dim dlgVersion As New dlgSeleccionarVersionGestion
        dlgVersion.Owner = Me
        If dlgVersion.ShowDialog() = Windows.Forms.DialogResult.OK Then
            versionDemo = True
            VersionRepresentantes = dlgVersion.rbVersionRepresentantes.Checked
            VersionAutonomos = dlgVersion.rbVersionAutonomos.Checked
            VersProd = dlgVersion.ProDis
            Me.Close()
        End If
    End Sub
    Private Sub btnActivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivar.Click
        Dim dlg As New dlgLicencia
        dlg.CambioLicencia = CambioLicencia
        dlg.Owner = Me
        dlg.ShowDialog()
        ' This is copied whether or not the license dialog succeeded, so an empty value here
        ' decides what happens when the form closes.
        VersProd = dlg.VersProd
        Codigo3 = dlg.txtCliente.Text
        Me.Close()

    End Sub


    Private Sub dlgActivacionyDemo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyClass.FormClosing
        If VersProd = "" Then
            If Not CambioLicencia Then
                End
            End If
        Else
            If CambioLicencia Then
                CargarVersionProducto(VersProd, Codigo3)
                ActualizarPermisosVersion()
                GenerarDatasetPermisos()
                Principal.CargarMenu()
            End If
        End If

    End Sub

    Private Sub dlgActivacionyDemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Load
    End Sub

    Public Sub New(ByVal CambioLicencia As String)
        ' Only the text "1" turns on license-change mode.
        Me.CambioLicencia = IIf(CambioLicencia = "1", True, False)
        InitializeComponent()
    End Sub
End Class
