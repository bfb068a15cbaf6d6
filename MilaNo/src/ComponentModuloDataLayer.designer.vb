Partial Class ComponentModuloDataLayer
    Inherits System.ComponentModel.Component

#Region " Código generado por el Diseñador de componentes "

    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand

#End Region

End Class
