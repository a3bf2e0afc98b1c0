Option Strict Off
Option Explicit On
Partial Public Class frmHistory
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' WithEvents lets Handles clauses bind here; reassigning the field moves them.
	''' </summary>
	Friend WithEvents txtnumOfAllowances As System.Windows.Forms.TextBox
	Friend WithEvents lblState As System.Windows.Forms.Label
	Friend WithEvents txtEmploymentState As System.Windows.Forms.TextBox
End Class
