Option Strict Off
Option Explicit On
Partial Public Class frmObrazacID
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
End Class
