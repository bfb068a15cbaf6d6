' Declares the OleDb data-access fields of a component: one connection, cnnSalvataggio, a set of
' OleDbDataAdapter fields, the numbered OleDbCommand fields that adapters of this kind run, and
' dsSalvataggio, an XSalvataggio instance. With an OleDbDataAdapter, Fill runs the SelectCommand
' against its connection and loads the returned rows into a table. Update walks the changed rows
' and runs InsertCommand, UpdateCommand or DeleteCommand according to each row's state. Every
' field starts as Nothing, so the objects must be created and wired to each other before any
' adapter is used. Many adapter names come in pairs, one plain and one ending in ComCodice.
Imports System.Data.OleDb

Partial Public Class ComponentSalvataggioDataLayer
   Inherits System.ComponentModel.Component


#Region " Component Designer generated code "

    ''' <summary>
    ''' WithEvents lets methods of this class subscribe with Handles clauses, for example to an
    ''' adapter's RowUpdating, RowUpdated or FillError events. Assigning a new object to the field
    ''' moves those handlers to it. Touching the field while it is still Nothing raises
    ''' NullReferenceException. The plain-named counterpart of this adapter is daArVASequenza.
    ''' </summary>
    Friend WithEvents daArVASequenzaComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daElementiCompilativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daNorme As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daVariabili As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daDatiModulo As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' OleDb commands bind parameters by position, not by name. Each ? placeholder in CommandText
    ''' takes the next item in Parameters, so adding, removing or reordering a parameter must be
    ''' mirrored in the SQL text, or values land in the wrong columns. When a command serves as an
    ''' adapter's select command, Fill is what runs it.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' During Update an insert command runs once for each row in Added state. After it succeeds the
    ''' row is accepted and becomes Unchanged, unless the adapter's AcceptChangesDuringUpdate is
    ''' turned off.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Runs for rows in Modified state. If it affects zero rows, Update raises
    ''' DBConcurrencyException unless ContinueUpdateOnError is set. A WHERE clause that compares
    ''' original values therefore reports a row that someone else changed or removed in this way.
    ''' </summary>
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Runs for rows in Deleted state. A deleted row has no current version, so its parameters must
    ''' read the original values. The same zero-rows check as for updates applies.
    ''' </summary>
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' When Fill or Update finds this connection closed, it opens it for that call and closes it
    ''' again afterwards. Opening it beforehand keeps it open across several adapter calls. That is
    ''' required when one OleDbTransaction must cover them, and then each command in the batch must
    ''' also carry that transaction.
    ''' </summary>
    Friend WithEvents cnnSalvataggio As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsSalvataggio As XSalvataggio
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The plain and ComCodice adapters of a pair are separate objects with their own commands.
    ''' Filling or updating through one changes nothing about the other's commands or connection.
    ''' </summary>
    Friend WithEvents daFtRiepilogo As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daFtRiepilogoComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daFtValutazione As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daFtValutazioneComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daFtAllegati As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daFtAllegatiComCodice As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Around here the select commands run one number ahead of the insert, update and delete
    ''' commands declared beside them, for example Select35 next to Delete34, Update34 and Insert34.
    ''' A shared number in the names is therefore not enough to tell which adapter a command serves.
    ''' </summary>
    Friend WithEvents OleDbDeleteCommand34 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand34 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand34 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand35 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand33 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand33 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand33 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand34 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand38 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand38 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand38 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand39 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daToDo As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand37 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand37 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand37 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand38 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daDocumentiAllegati As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' When Fill is given only a DataSet, rows go to the table named by the adapter's TableMappings
    ''' entry for the source name "Table". Without such a mapping, a new table literally named Table
    ''' is created, so a missing mapping shows up as an extra table rather than as an error.
    ''' </summary>
    Friend WithEvents daArCriticitaTipologiaComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daArCriticitaTipologia As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daArCriticitaComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daArCriticita As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand36 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand36 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand36 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' If the target table has a primary key, Fill overwrites a row whose key already exists
    ''' instead of adding it again. Without a key, filling twice appends duplicate rows.
    ''' </summary>
    Friend WithEvents daFtImmagini As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand37 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daFtImmaginiComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArVariabili As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daFtVariabili As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArRiepilogo As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArRiepilogoComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArValutazione As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand35 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArValutazioneComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Update returns the number of rows it saved, which is zero when the table has no pending
    ''' changes. It raises an exception when a row needs a command that is Nothing, for example a
    ''' deleted row when DeleteCommand is unset.
    ''' </summary>
    Friend WithEvents daArImmagini As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArImmaginiComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArValutazioneAssistita As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArValutazioneAssistitaComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArVAElementi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand35 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArVAElementiComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand18 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A single Update call handles rows in the order they sit in the table, not grouped by kind.
    ''' To delete child rows before their parents, or to insert parents first, pass row arrays
    ''' filtered by DataViewRowState to separate Update calls in the needed order.
    ''' </summary>
    Friend WithEvents daArVARisposte As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand35 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArVARisposteComCodice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daArVASequenza As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand25 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand25 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand25 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand27 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand36 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand25 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand32 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daCopertine As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand28 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A key generated by the database during an insert is not copied back into the row by itself.
    ''' It needs an output setting on the command, through UpdatedRowSource, or a follow-up query,
    ''' for example in a RowUpdated handler. Until then, child rows that refer to that key keep the
    ''' client-side value.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand27 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand27 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand32 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand27 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daIntestazioni As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daRevisioni As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand30 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand29 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand29 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand29 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand31 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand30 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand30 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand30 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand29 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand32 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand28 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand28 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand28 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The adapter and command fields carry no ordering between them. The order in which adapters
    ''' are filled or updated is set entirely by the code that calls them, not by the sequence of
    ''' these declarations.
    ''' </summary>
    Friend WithEvents daDirettive As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daDisposizioni As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand32 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand31 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand31 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand31 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A select command may return more than one result set. Fill then loads each into its own
    ''' table, named Table, Table1 and so on unless mapped, so a batched query adds tables rather
    ''' than merging rows into one.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand33 As System.Data.OleDb.OleDbCommand

   'Required by the Component Designer
   Private components As System.ComponentModel.IContainer

#End Region

End Class
