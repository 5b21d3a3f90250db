<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    ''' Key holds the class name as a literal, so renaming the class does not change it.
    ''' </summary>
    Public Const Key As String = "BuS"
    ''' <summary>
    ''' Public members of a Friend class are still reachable only from within this assembly. aktuall
    ''' starts as False.
    ''' </summary>
    Public aktuall As Boolean
#Region "Definitionen"
    ''' <summary>
    ''' Both PictureBox references are Nothing until assigned, so check for Nothing before reading
    ''' them.
    ''' </summary>
    Public DiaSelectObj As PictureBox
    Public DiaMoveObj As PictureBox
    ''' <summary>
    ''' One As clause covers both names, so both are String and start as Nothing, not as an empty
    ''' string.
    ''' </summary>
    Private SeitennamenVor, SeitennamenNach As String
    ''' <summary>
    ''' These flags start as False.
    ''' </summary>
    Private TextGeändert As Boolean
    Private BilderVerschieben As Boolean
    Private DoppelKickOK As Boolean
#End Region
    ''' <summary>
    ''' As a Const, its value is compiled into every place that uses it rather than read at run
    ''' time.
    ''' </summary>
    Public Const DateiKennung As String = "AskPbl_"
    Public UpdateBeenden As Boolean
    ''' <summary>
    ''' Until assigned, this holds FormWindowState.Normal, the enum's zero value.
    ''' </summary>
    Public FensterVorBib As FormWindowState

End Class
