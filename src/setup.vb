' Declares the designer-managed fields of a Windows Forms form: a component container plus the
' labels, text boxes, check boxes, combo box, picture boxes, tab pages, panel, group box and
' buttons the form's code works with. The control fields are Friend and WithEvents, so other code
' in the assembly can reach them and handlers can bind to their events through Handles clauses.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Data.OleDb
Imports iTextSharp
Imports ComEspInteinerCmXL5
Imports ComEspInteinerXL.BKCmXL5
Imports System.Security.Principal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds designer-created components that are not controls; as a field it starts as Nothing, so
    ''' code that disposes it must check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' With WithEvents, assigning a new instance to a field detaches Handles-bound handlers from
    ''' the old object and attaches them to the new one, so replacing a control keeps its handlers
    ''' working.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtrifempresa As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnameenpresa As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtmensaje1 As System.Windows.Forms.TextBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents pboxlogo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblbasever As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring a TabPage field creates no page; it stays Nothing until assigned, and a page shows
    ''' only after it is added to a TabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmbmodalidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents chkpreciossiniva As System.Windows.Forms.CheckBox
    Friend WithEvents chkempty1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkimprimealfinal As System.Windows.Forms.CheckBox
    Friend WithEvents chkexigevende As System.Windows.Forms.CheckBox
    Friend WithEvents lblwayinforma As System.Windows.Forms.Label
    Friend WithEvents lblmode As System.Windows.Forms.Label
    Friend WithEvents txtotrose As System.Windows.Forms.TextBox
    Friend WithEvents txttelefonoe As System.Windows.Forms.TextBox
    Friend WithEvents txtdireccione As System.Windows.Forms.TextBox
    Friend WithEvents lblidcountry As System.Windows.Forms.Label
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents PnlPartners As System.Windows.Forms.Panel
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Click handlers bound with Handles fire only for the instance this field currently holds, so
    ''' a button created and placed separately would not trigger them.
    ''' </summary>
    Friend WithEvents btnAtrasar10 As System.Windows.Forms.Button
    Friend WithEvents btnKillAct As System.Windows.Forms.Button
    Friend WithEvents btnImplemenCtrlCobro As System.Windows.Forms.Button
    Friend WithEvents btnAtrasar1 As System.Windows.Forms.Button
    Friend WithEvents BtnResetKets As System.Windows.Forms.Button
    Friend WithEvents Label160 As System.Windows.Forms.Label
    ''' <summary>
    ''' True once a numbering box changed; Save then also writes the sequence columns. Declared
    ''' with Dim at class level, so it is Private to this class and starts as False.
    ''' </summary>
    Dim secuenciasCambiadas As Boolean
End Class
