Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Partial Public Class ComponentSalvataggioDataLayer
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

#End Region

End Class
