' Declares the state of a Windows Forms dialog: the checkboxes, tab pages, group boxes, toolbar
' buttons, buttons and line shapes it shows, plus class-level fields for a SQL command, connection
' and dataset, an integer, strings and several Boolean flags. Every one of these is a field of the
' partial class Permiso, so any method of the class can read or change them, and they act as state
' shared across its event handlers. The imports let code in this file use SqlClient types,
' System.Math members, and DevExpress grid, ComponentOne grid and Excel interop types by their
' short names.
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraGrid.Views.Grid
Imports C1.Win.C1TrueDBGrid
Imports Microsoft.Office.Interop.Excel

Partial Public Class Permiso
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared WithEvents, so methods of the class can attach to this control's events with
    ''' Handles clauses; assigning a different control to the field moves those handlers to the new
    ''' one.
    ''' </summary>
    Friend WithEvents ChkTodosReporte As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTodosCatalogos As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Private Integer field; it holds 0 until some code of the class assigns it.
    ''' </summary>
    Private liperfil As Integer
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModulos As System.Windows.Forms.CheckBox
    Friend WithEvents ChkActualizadores As System.Windows.Forms.CheckBox
    Friend WithEvents chkTodosSeguridad As System.Windows.Forms.CheckBox
    Friend WithEvents ChkListaRestringidas As System.Windows.Forms.CheckBox
    Friend WithEvents chkAsesoria As System.Windows.Forms.CheckBox
    Friend WithEvents chkVigenciaAlertas As System.Windows.Forms.CheckBox
    Friend WithEvents chkVigDoctos As System.Windows.Forms.CheckBox
    Friend WithEvents chkRevExpediente As System.Windows.Forms.CheckBox
    Friend WithEvents chkAVigDoctos As System.Windows.Forms.CheckBox
    Friend WithEvents chkRevExp As System.Windows.Forms.CheckBox
    Friend WithEvents chkparamsgen As System.Windows.Forms.CheckBox
    Friend WithEvents chkObjCta As System.Windows.Forms.CheckBox
    Friend WithEvents chkBoxParamMR As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCdOperacion As System.Windows.Forms.CheckBox
    Friend WithEvents chkNacionalidad As System.Windows.Forms.CheckBox
    Friend WithEvents chkRiesgoPPE As System.Windows.Forms.CheckBox
    Friend WithEvents chkCatsEBR As System.Windows.Forms.CheckBox
    Friend WithEvents chkEstatusCta As System.Windows.Forms.CheckBox
    Friend WithEvents chkReporteJ13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReporteJ14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerfilCta As System.Windows.Forms.CheckBox
    Friend WithEvents chkRevisionPerilCta As System.Windows.Forms.CheckBox
    Friend WithEvents chkRepPerfilCtas As System.Windows.Forms.CheckBox
    Friend WithEvents chkParamPerfilCta As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Dim at class level makes this a private field, and as a Boolean it starts as False until
    ''' set.
    ''' </summary>
    Dim esCarga As Boolean
#Region "Declaraciones"

#End Region

    'Declaraciones 



    Dim cmd As SqlCommand
    ''' <summary>
    ''' These data fields live at class level rather than per call, so whatever one handler leaves
    ''' in them is what the next handler finds.
    ''' </summary>
    Dim das As DataSet
    Dim cnn As SqlConnection
    Dim i As Integer
    Dim cadSQLPerfil As String
    Dim lsnombre As String
    Dim inicio As Boolean


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Container from the designer pattern; components added to it are disposed together with the
    ''' form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are written with fully qualified System.Windows.Forms names, so an imported
    ''' namespace that also has a type called CheckBox, Button or GroupBox cannot make a short name
    ''' ambiguous.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A ToolBarButton raises no click of its own; a press reaches code through the ButtonClick
    ''' event of the owning ToolBar, whose event arguments carry the button that was pressed.
    ''' </summary>
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnSalir As System.Windows.Forms.ToolBarButton
    Friend WithEvents Reportes As System.Windows.Forms.TabPage
    Friend WithEvents Actualizadores As System.Windows.Forms.TabPage
    Friend WithEvents seguridad As System.Windows.Forms.TabPage
    Friend WithEvents Catalogos As System.Windows.Forms.TabPage
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents tlbPermiso As System.Windows.Forms.ToolBar
    Friend WithEvents txtNombrePerfil As System.Windows.Forms.TextBox
    Friend WithEvents lblIdPerfil As System.Windows.Forms.Label
    Friend WithEvents ListaRestringuida As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TABServer As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BntSalie As System.Windows.Forms.Button
    Friend WithEvents BtnAlta As System.Windows.Forms.Button
    Friend WithEvents KYC As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkKYC As System.Windows.Forms.CheckBox
    Friend WithEvents chkCteSinKYC As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmaKYC As System.Windows.Forms.CheckBox
    Friend WithEvents Modulos As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkModuloServer As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModuloKYC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModuloClientes As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' LineShape controls draw only inside a ShapeContainer, which hosts the six line shapes
    ''' declared below.
    ''' </summary>
    Private WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape26 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape25 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape24 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape23 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape22 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape21 As Microsoft.VisualBasic.PowerPacks.LineShape
#End Region
End Class
