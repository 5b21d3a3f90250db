<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause bind to these controls' events, and assigning
    ''' a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents regAnredeT As System.Windows.Forms.Label
    Friend WithEvents regBemT As System.Windows.Forms.Label
    Friend WithEvents regFirmaT As System.Windows.Forms.Label
    Friend WithEvents tabOp_CAD As System.Windows.Forms.TabPage
    Friend WithEvents InsUnitsAK As System.Windows.Forms.Button
    Friend WithEvents CAD_VL2 As System.Windows.Forms.ComboBox
    Friend WithEvents ScaleW As System.Windows.Forms.NumericUpDown
    Friend WithEvents CAD_T2 As System.Windows.Forms.Label
    Friend WithEvents ScaleT As System.Windows.Forms.Label
    Friend WithEvents CAD_Start As System.Windows.Forms.Button
    Friend WithEvents CAD_Layer0Ein As System.Windows.Forms.CheckBox
    Friend WithEvents CAD_AttinVor As System.Windows.Forms.CheckBox
    Friend WithEvents CAD_AttEditAnzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents CAD_Menü As System.Windows.Forms.Button
    Friend WithEvents InsUnitsT As System.Windows.Forms.Label
    Friend WithEvents tabOp_Update As System.Windows.Forms.TabPage
    Friend WithEvents UpdateDatenEinmalPrüfen As System.Windows.Forms.Button
    Friend WithEvents mnuTsOptionen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsInfo As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Key holds the same text as the class name.
    ''' </summary>
    Public Const Key As String = "BuS"
    ''' <summary>
    ''' aktuall has no initializer, so it is False until other code sets it.
    ''' </summary>
    Public aktuall As Boolean
#Region "Definitionen"
    ''' <summary>
    ''' Both PictureBox fields start as Nothing, so code reading them must allow for Nothing.
    ''' </summary>
    Public DiaSelectObj As PictureBox
    Public DiaMoveObj As PictureBox
    ''' <summary>
    ''' Both strings are Nothing until assigned.
    ''' </summary>
    Private SeitennamenVor, SeitennamenNach As String
    ''' <summary>
    ''' These private flags all start False.
    ''' </summary>
    Private TextGeändert As Boolean
    Private BilderVerschieben As Boolean
    Private DoppelKickOK As Boolean
#End Region
    ''' <summary>
    ''' As a Const, DateiKennung is fixed at compile time and its text is copied into each place
    ''' that uses it.
    ''' </summary>
    Public Const DateiKennung As String = "AskPbl_"
    Public UpdateBeenden As Boolean
    ''' <summary>
    ''' FensterVorBib starts as FormWindowState.Normal, the enum's zero value, until assigned.
    ''' </summary>
    Public FensterVorBib As FormWindowState

End Class
