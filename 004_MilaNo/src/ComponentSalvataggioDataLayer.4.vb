Imports System.Data.OleDb

Partial Public Class ComponentSalvataggioDataLayer
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

#End Region

End Class
