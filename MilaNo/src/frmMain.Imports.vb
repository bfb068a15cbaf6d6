#Region " Imports "

Imports sysxml = System.Xml

#End Region


Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

End Class
