Imports GestionComercial.Utilidades
Imports GestionComercial.Modulo
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    Friend WithEvents cSubtotalEscandalloVarios As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPorcentajeEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValorEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadEsc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSubtotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNomTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFijarPrecio As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cBeneficioDivisaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBeneficioPorcTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioConIvaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioOfertaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOfertaActivaTarifa As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents ckModificarPlantilla As System.Windows.Forms.CheckBox
    Friend WithEvents tpProduccion As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents cbPlantillaProduccion As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents dgNivelesSaldo As System.Windows.Forms.DataGridView
    Friend WithEvents gbEtiquetado As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tpEnvasado1 As System.Windows.Forms.TabPage
    Friend WithEvents dgEnvasado1 As System.Windows.Forms.DataGridView
    Friend WithEvents tpEnvasado2 As System.Windows.Forms.TabPage
    Friend WithEvents dgEnvasado2 As System.Windows.Forms.DataGridView
    Friend WithEvents cDiseñoEtiquetaEnvasado2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNCopiasEnvasado2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpEnvasado3 As System.Windows.Forms.TabPage
    Friend WithEvents dgEnvasado3 As System.Windows.Forms.DataGridView
    Friend WithEvents cDiseñoEtiquetaEnvasado3 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNCopiasEnvasado3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbMedidaProduccion As System.Windows.Forms.ComboBox
    Friend WithEvents lbMedidaProduccion As System.Windows.Forms.Label
    Friend WithEvents tpEtiquetado As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox

End Class
