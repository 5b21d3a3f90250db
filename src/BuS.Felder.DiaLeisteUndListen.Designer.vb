Partial Class BuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents PB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PB3 As System.Windows.Forms.PictureBox
    Friend WithEvents PB2 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsSVL As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuTsSNL As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuTsAttListe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsNeu As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsBereinig As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsOnlineBil As System.Windows.Forms.ToolStripButton
    Friend WithEvents DIA_HintergrundFarbeBelegt As System.Windows.Forms.Button
    Friend WithEvents DIA_HintergrundFarbeFrei As System.Windows.Forms.Button
    Friend WithEvents DIA_AnzeigeFarbeFrei As System.Windows.Forms.PictureBox
    Friend WithEvents DIA_AnzeigeFarbeBelegt As System.Windows.Forms.PictureBox
    Public WithEvents mDIA As System.Windows.Forms.ToolStrip
    Friend WithEvents mDIA_Einfügen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Öffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Erstellen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Löschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Zoom As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_Hilfe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_VerschiebenEin As System.Windows.Forms.ToolStripButton
    Friend WithEvents mDIA_TooltipsEin As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabOp As System.Windows.Forms.TabControl
    Friend WithEvents tabOp_Listen As System.Windows.Forms.TabPage
    Friend WithEvents SC2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SVL_Bezeichnung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SVL_Pfad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SVL_SNgewählt As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents mSVL As System.Windows.Forms.ToolStrip
    Friend WithEvents mSVL_BibLad As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Hinzu As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Löschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Öffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Standard As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Aktuell As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_PfadZeigen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mSVL_Hilfe As System.Windows.Forms.ToolStripButton
    Friend WithEvents SNL As System.Windows.Forms.DataGridView
    Friend WithEvents SNL_SP1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SNL_Eingabe As System.Windows.Forms.Panel
    Friend WithEvents SP8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SP6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SP6_T As System.Windows.Forms.Label
    Friend WithEvents SP5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SP9_2 As System.Windows.Forms.RadioButton
    Friend WithEvents SP9_0 As System.Windows.Forms.RadioButton
    Friend WithEvents SP9_1 As System.Windows.Forms.RadioButton
    Friend WithEvents SP4 As System.Windows.Forms.CheckBox
    Friend WithEvents SP3 As System.Windows.Forms.CheckBox
    Friend WithEvents SP2 As System.Windows.Forms.CheckBox
    Friend WithEvents SP7 As System.Windows.Forms.CheckBox

End Class
