Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region " Codice generato da Progettazione Windows Form "
	
#End Region


End Class
