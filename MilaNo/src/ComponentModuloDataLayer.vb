' Holds, as a designer-built component, a set of OLE DB data adapters with their select, insert,
' update and delete commands, one OleDbConnection named cnnModulo and one typed dataset named
' dsModulo of type XModulo. All of these are Friend fields, so other code in the same assembly can
' fill and save the dataset through them. Both constructors end up in the parameterless one, which
' calls InitializeComponent. The container overload then registers the instance, so disposing the
' container disposes it too. Option Strict Off allows late binding and implicit narrowing
' conversions anywhere in this class.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class ComponentModuloDataLayer
    Inherits System.ComponentModel.Component
#Region " Component Designer generated code "

    ''' <summary>
    ''' MyClass.New calls this class's own parameterless constructor, never an override, so
    ''' InitializeComponent has already run before Container.Add hands the component's lifetime to
    ''' the container. Passing Nothing as Container throws a NullReferenceException at the Add call,
    ''' after initialization has finished.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    ''' <summary>
    ''' This constructor is used directly and also through the container overload. MyBase.New must
    ''' come first so the Component base is fully constructed before InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. During finalization it is False, and
        ' managed objects such as the components container must not be touched because they may
        ' already have been finalized.
        If disposing Then
            ' components stays Nothing unless something assigns it, so this check keeps Dispose
            ' from throwing in that case.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether disposing is True or False. This lets Component remove itself
        ' from its site's container and raise its Disposed event however Dispose was reached.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' The numbers in the OleDbCommand field names do not tie a command to an adapter. Only each
    ''' adapter's SelectCommand, InsertCommand, UpdateCommand and DeleteCommand properties do that,
    ''' so check them before editing a command.
    ''' </summary>
    Friend WithEvents daCapitoliCompilativi As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Because the field is declared WithEvents, assigning a new object to it detaches any
    ''' Handles-clause handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daRequisitiValutativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daCapitoliValutativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daElementiCompilativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daRisposteMultiple As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daRequisitiCompilativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daSezioni As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daElementiMultipli As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daParagrafi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daAllegati As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daVariabili As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daNormeParagrafi_RequisitiValutativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daDatiModulo As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daNormeParagrafi_RequisitiCompilativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daElementiValutativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daNormeParagrafi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daNorme As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Fill and Update on an OleDbDataAdapter open the command's connection if it is closed and
    ''' close it again afterwards, but they leave an already open connection open. Opening cnnModulo
    ''' explicitly therefore keeps it open across several adapter calls only if the commands use it.
    ''' </summary>
    Friend WithEvents cnnModulo As System.Data.OleDb.OleDbConnection
    Friend WithEvents daAiutiCompilativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daAiutiValutativi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daEsempi As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Update on an adapter sends only rows whose RowState is Added, Modified or Deleted in the
    ''' target table of this dataset, and by default it calls AcceptChanges on each row it saves
    ''' successfully. A second Update with no edits in between therefore sends nothing.
    ''' </summary>
    Friend WithEvents dsModulo As XModulo
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Update on any adapter throws DBConcurrencyException when its update or delete command
    ''' affects zero rows. This happens, for example, when a row was changed or removed in the
    ''' database between Fill and Update, and the save then stops unless ContinueUpdateOnError is
    ''' set.
    ''' </summary>
    Friend WithEvents daCommi As System.Data.OleDb.OleDbDataAdapter

End Class
