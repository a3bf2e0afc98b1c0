Partial Class frmEmployee
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuAddManualdata As System.Windows.Forms.MenuItem
    Friend WithEvents chkSalary As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grpRates As System.Windows.Forms.GroupBox
    Friend WithEvents txtSalaryAnnual As System.Windows.Forms.TextBox
    Friend WithEvents txtPayHourly As System.Windows.Forms.TextBox
    Friend WithEvents txtOTMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents lblUD1Symbol As Label
    Friend WithEvents lblUD2Symbol As Label
    Friend WithEvents lblUD3Symbol As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblUD4Symbol As Label
    Friend WithEvents lblUD5Symbol As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents grpUDInputs As GroupBox
    Friend WithEvents grpEmployee As GroupBox
    Friend WithEvents grpControls As GroupBox
    Friend WithEvents grpEmployeeStatus As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancelNew As System.Windows.Forms.Button
    Friend WithEvents chkLocalIncomeTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkLocalIncomeTax2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSetup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBacktoMain As System.Windows.Forms.MenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
