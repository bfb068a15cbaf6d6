' XModulo is a DataSet that holds 21 strongly typed tables, exposed through read-only properties,
' and keeps 19 named DataRelation objects in private fields. A new instance builds its schema
' through InitClass. An instance restored from binary serialization or from XML gets its tables by
' name from a scratch DataSet, wraps each one in its typed table class, copies the dataset-level
' settings and merges the rest in. InitVars then points every cached table and relation field at
' the matching entry in Tables and Relations, and Clone, the serialization constructor and
' ReadXmlSerializable all depend on it after the collections change. Both constructors register
' SchemaChanged for any later change to the Tables or Relations collections.
<Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.ToolboxItem(True)> _
Partial Public Class XModulo
    Inherits DataSet
    
    ''' <summary>
    ''' Each table field is a cached reference set by InitClass or InitVars. It is not looked up
    ''' again on access, so it reflects the Tables collection only as of the last of those calls,
    ''' and it stays Nothing when no table of that name was present.
    ''' </summary>
    Private tableAllegati As AllegatiDataTable
    
    Private tableCapitoliCompilativi As CapitoliCompilativiDataTable
    
    Private tableCapitoliValutativi As CapitoliValutativiDataTable
    
    Private tableCommi As CommiDataTable
    
    Private tableElementiCompilativi As ElementiCompilativiDataTable
    
    Private tableElementiMultipli As ElementiMultipliDataTable
    
    Private tableElementiValutativi As ElementiValutativiDataTable
    
    Private tableNormeParagrafi As NormeParagrafiDataTable
    
    Private tableNormeParagrafi_RequisitiCompilativi As NormeParagrafi_RequisitiCompilativiDataTable
    
    Private tableNormeParagrafi_RequisitiValutativi As NormeParagrafi_RequisitiValutativiDataTable
    
    Private tableRequisitiCompilativi As RequisitiCompilativiDataTable
    
    Private tableRequisitiValutativi As RequisitiValutativiDataTable
    
    Private tableRisposteMultiple As RisposteMultipleDataTable
    
    Private tableSezioni As SezioniDataTable
    
    Private tableParagrafi As ParagrafiDataTable
    
    Private tableAiutiCompilativi As AiutiCompilativiDataTable
    
    Private tableAiutiValutativi As AiutiValutativiDataTable
    
    Private tableEsempi As EsempiDataTable
    
    Private tableVariabili As VariabiliDataTable
    
    Private tableDatiModulo As DatiModuloDataTable
    
    Private tableNorme As NormeDataTable
    
    ''' <summary>
    ''' Each relation field is filled by InitVars through Relations(name), which gives Nothing for a
    ''' name the collection lacks. After loading a schema that omits a relation, the matching field
    ''' is Nothing, not an error.
    ''' </summary>
    Private relationCommiEsempi As DataRelation
    
    Private relationCommiAiutiValutativi As DataRelation
    
    Private relationCommiAiutiCompilativi As DataRelation
    
    Private relationRequisitiCompilativiParagrafi As DataRelation
    
    Private relationElementiMultipliRisposteMultiple As DataRelation
    
    Private relationCapitoliValutativiRequisitiValutativi As DataRelation
    
    Private relationCapitoliCompilativiRequisitiCompilativi As DataRelation
    
    Private relationNormeParagrafiNormeParagrafi_RequisitiValutativi As DataRelation
    
    Private relationRequisitiValutativiNormeParagrafi_RequisitiValutativi As DataRelation
    
    Private relationNormeParagrafiNormeParagrafi_RequisitiCompilativi As DataRelation
    
    Private relationRequisitiCompilativiNormeParagrafi_RequisitiCompilativi As DataRelation
    
    Private relationNormeNormeParagrafi As DataRelation
    
    Private relationCommiElementiValutativi As DataRelation
    
    Private relationElementiValutativiElementiMultipli As DataRelation
    
    Private relationParagrafiElementiCompilativi As DataRelation
    
    Private relationRequisitiValutativiCommi As DataRelation
    
    Private relationSezioniCapitoliValutativi As DataRelation
    
    Private relationSezioniCapitoliCompilativi As DataRelation
    
    Private relationCommiAllegati As DataRelation
    
    Public Sub New()
        MyBase.New
        ' InitClass runs before the handlers below are attached, so any tables or relations it
        ' adds do not raise SchemaChanged.
        Me.InitClass
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' One delegate serves both collections, so adding, removing or clearing either a table or
        ' a relation calls the same SchemaChanged.
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Restores an instance from binary serialization. The schema arrives as an XML string under
    ''' the key XmlSchema, and the rows are read separately afterwards by GetSerializationData.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New
        ' SerializationInfo.GetValue throws a SerializationException when no XmlSchema entry
        ' exists, so a stream without that key fails here before any table is built.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With a schema string, the tables come from that schema. Without one, the Else branch
        ' falls back to InitClass, the same path as the default constructor.
        If (Not (strSchema) Is Nothing) Then
            Dim ds As DataSet = New DataSet
            ' The scratch DataSet only reads the schema, so at this point its tables have columns
            ' and constraints but no rows.
            ds.ReadXmlSchema(New Xml.XmlTextReader(New IO.StringReader(strSchema)))
            ' Each name is checked because ds.Tables(name) gives Nothing when the schema lacks
            ' that table. A missing table is skipped, not created empty, and its field later stays
            ' Nothing.
            If (Not (ds.Tables("Allegati")) Is Nothing) Then
                ' The typed table is added to Me before Merge, so Merge finds a table of that name
                ' already present and fills the typed instance instead of adding a plain
                ' DataTable.
                Me.Tables.Add(New AllegatiDataTable(ds.Tables("Allegati")))
            End If
            If (Not (ds.Tables("CapitoliCompilativi")) Is Nothing) Then
                Me.Tables.Add(New CapitoliCompilativiDataTable(ds.Tables("CapitoliCompilativi")))
            End If
            If (Not (ds.Tables("CapitoliValutativi")) Is Nothing) Then
                Me.Tables.Add(New CapitoliValutativiDataTable(ds.Tables("CapitoliValutativi")))
            End If
            If (Not (ds.Tables("Commi")) Is Nothing) Then
                Me.Tables.Add(New CommiDataTable(ds.Tables("Commi")))
            End If
            If (Not (ds.Tables("ElementiCompilativi")) Is Nothing) Then
                Me.Tables.Add(New ElementiCompilativiDataTable(ds.Tables("ElementiCompilativi")))
            End If
            If (Not (ds.Tables("ElementiMultipli")) Is Nothing) Then
                Me.Tables.Add(New ElementiMultipliDataTable(ds.Tables("ElementiMultipli")))
            End If
            If (Not (ds.Tables("ElementiValutativi")) Is Nothing) Then
                Me.Tables.Add(New ElementiValutativiDataTable(ds.Tables("ElementiValutativi")))
            End If
            If (Not (ds.Tables("NormeParagrafi")) Is Nothing) Then
                Me.Tables.Add(New NormeParagrafiDataTable(ds.Tables("NormeParagrafi")))
            End If
            If (Not (ds.Tables("NormeParagrafi_RequisitiCompilativi")) Is Nothing) Then
                Me.Tables.Add(New NormeParagrafi_RequisitiCompilativiDataTable(ds.Tables("NormeParagrafi_RequisitiCompilativi")))
            End If
            If (Not (ds.Tables("NormeParagrafi_RequisitiValutativi")) Is Nothing) Then
                Me.Tables.Add(New NormeParagrafi_RequisitiValutativiDataTable(ds.Tables("NormeParagrafi_RequisitiValutativi")))
            End If
            If (Not (ds.Tables("RequisitiCompilativi")) Is Nothing) Then
                Me.Tables.Add(New RequisitiCompilativiDataTable(ds.Tables("RequisitiCompilativi")))
            End If
            If (Not (ds.Tables("RequisitiValutativi")) Is Nothing) Then
                Me.Tables.Add(New RequisitiValutativiDataTable(ds.Tables("RequisitiValutativi")))
            End If
            If (Not (ds.Tables("RisposteMultiple")) Is Nothing) Then
                Me.Tables.Add(New RisposteMultipleDataTable(ds.Tables("RisposteMultiple")))
            End If
            If (Not (ds.Tables("Sezioni")) Is Nothing) Then
                Me.Tables.Add(New SezioniDataTable(ds.Tables("Sezioni")))
            End If
            If (Not (ds.Tables("Paragrafi")) Is Nothing) Then
                Me.Tables.Add(New ParagrafiDataTable(ds.Tables("Paragrafi")))
            End If
            If (Not (ds.Tables("AiutiCompilativi")) Is Nothing) Then
                Me.Tables.Add(New AiutiCompilativiDataTable(ds.Tables("AiutiCompilativi")))
            End If
            If (Not (ds.Tables("AiutiValutativi")) Is Nothing) Then
                Me.Tables.Add(New AiutiValutativiDataTable(ds.Tables("AiutiValutativi")))
            End If
            If (Not (ds.Tables("Esempi")) Is Nothing) Then
                Me.Tables.Add(New EsempiDataTable(ds.Tables("Esempi")))
            End If
            If (Not (ds.Tables("Variabili")) Is Nothing) Then
                Me.Tables.Add(New VariabiliDataTable(ds.Tables("Variabili")))
            End If
            If (Not (ds.Tables("DatiModulo")) Is Nothing) Then
                Me.Tables.Add(New DatiModuloDataTable(ds.Tables("DatiModulo")))
            End If
            If (Not (ds.Tables("Norme")) Is Nothing) Then
                Me.Tables.Add(New NormeDataTable(ds.Tables("Norme")))
            End If
            ' Name, prefix, namespace, locale and case sensitivity are copied before Merge so that
            ' the merged schema is matched and compared under the same settings as the source.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is taken from the serialized schema, so a dataset saved with
            ' constraints off comes back with them off.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add brings over the
            ' relations, constraints and any table not named above. Those extra tables arrive as
            ' plain DataTables with no typed field.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' InitVars must follow Merge because the relations exist in Me only after the merge;
            ' called earlier, every relation field would be Nothing.
            Me.InitVars
        Else
            Me.InitClass
        End If
        ' The rows are loaded only now, after the tables exist, so they go into the typed tables
        ' built above.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, so none of the table additions or the Merge above reach
        ' SchemaChanged.
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' The Content visibility tells the designer to persist what the table holds rather than the
    ''' reference, and Browsable(false) keeps the property out of the property grid. The getter
    ''' returns the field set by InitVars, so it is Nothing when the loaded schema had no Allegati
    ''' table.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Allegati() As AllegatiDataTable
        Get
            Return Me.tableAllegati
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property CapitoliCompilativi() As CapitoliCompilativiDataTable
        Get
            Return Me.tableCapitoliCompilativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property CapitoliValutativi() As CapitoliValutativiDataTable
        Get
            Return Me.tableCapitoliValutativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Commi() As CommiDataTable
        Get
            Return Me.tableCommi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property ElementiCompilativi() As ElementiCompilativiDataTable
        Get
            Return Me.tableElementiCompilativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property ElementiMultipli() As ElementiMultipliDataTable
        Get
            Return Me.tableElementiMultipli
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property ElementiValutativi() As ElementiValutativiDataTable
        Get
            Return Me.tableElementiValutativi
        End Get
    End Property
    
    ''' <summary>
    ''' Like the other table properties, this returns the cached field directly. Code that adds or
    ''' replaces a table named NormeParagrafi in Tables must call InitVars for this property to see
    ''' it.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property NormeParagrafi() As NormeParagrafiDataTable
        Get
            Return Me.tableNormeParagrafi
        End Get
    End Property
    
    ''' <summary>
    ''' The underscore is part of the real table name. InitVars and both loading paths use the exact
    ''' string NormeParagrafi_RequisitiCompilativi, so renaming the table in the schema breaks the
    ''' lookup silently by leaving this Nothing.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property NormeParagrafi_RequisitiCompilativi() As NormeParagrafi_RequisitiCompilativiDataTable
        Get
            Return Me.tableNormeParagrafi_RequisitiCompilativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property NormeParagrafi_RequisitiValutativi() As NormeParagrafi_RequisitiValutativiDataTable
        Get
            Return Me.tableNormeParagrafi_RequisitiValutativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property RequisitiCompilativi() As RequisitiCompilativiDataTable
        Get
            Return Me.tableRequisitiCompilativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property RequisitiValutativi() As RequisitiValutativiDataTable
        Get
            Return Me.tableRequisitiValutativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property RisposteMultiple() As RisposteMultipleDataTable
        Get
            Return Me.tableRisposteMultiple
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Sezioni() As SezioniDataTable
        Get
            Return Me.tableSezioni
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Paragrafi() As ParagrafiDataTable
        Get
            Return Me.tableParagrafi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property AiutiCompilativi() As AiutiCompilativiDataTable
        Get
            Return Me.tableAiutiCompilativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property AiutiValutativi() As AiutiValutativiDataTable
        Get
            Return Me.tableAiutiValutativi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Esempi() As EsempiDataTable
        Get
            Return Me.tableEsempi
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Variabili() As VariabiliDataTable
        Get
            Return Me.tableVariabili
        End Get
    End Property
    
    ''' <summary>
    ''' Returns the cached DatiModulo table, Nothing when the schema that was read did not contain
    ''' it.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property DatiModulo() As DatiModuloDataTable
        Get
            Return Me.tableDatiModulo
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Norme() As NormeDataTable
        Get
            Return Me.tableNorme
        End Get
    End Property
    
    ''' <summary>
    ''' The base Clone copies structure without rows. The cast relies on it returning an object of
    ''' this class, and InitVars then points the copy's fields at the copy's own Tables and
    ''' Relations entries, so the typed properties of the clone do not reach tables from elsewhere.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As XModulo = CType(MyBase.Clone,XModulo)
        cln.InitVars
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False tells the base DataSet not to persist the Tables collection as a whole; each
    ''' typed table property carries its own Content visibility instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    
    ''' <summary>
    ''' As with tables, returning False stops the base from persisting the Relations collection on
    ''' its own.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
    
    ''' <summary>
    ''' Rebuilds the whole instance from an XML document through the base DataSet's XML
    ''' serialization path, reading both schema and data from one reader.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Xml.XmlReader)
        ' Reset empties Tables and Relations first. Without it, adding a table whose name is
        ' already present would throw a DuplicateNameException.
        Me.Reset
        Dim ds As DataSet = New DataSet
        ' ReadXml on the scratch DataSet takes an inline schema if the document has one and
        ' otherwise infers tables from the elements, so table names depend on the document's
        ' content.
        ds.ReadXml(reader)
        ' The same name-by-name check as in the serialization constructor: only tables present in
        ' the document get a typed wrapper, and the others stay Nothing.
        If (Not (ds.Tables("Allegati")) Is Nothing) Then
            Me.Tables.Add(New AllegatiDataTable(ds.Tables("Allegati")))
        End If
        If (Not (ds.Tables("CapitoliCompilativi")) Is Nothing) Then
            Me.Tables.Add(New CapitoliCompilativiDataTable(ds.Tables("CapitoliCompilativi")))
        End If
        If (Not (ds.Tables("CapitoliValutativi")) Is Nothing) Then
            Me.Tables.Add(New CapitoliValutativiDataTable(ds.Tables("CapitoliValutativi")))
        End If
        If (Not (ds.Tables("Commi")) Is Nothing) Then
            Me.Tables.Add(New CommiDataTable(ds.Tables("Commi")))
        End If
        If (Not (ds.Tables("ElementiCompilativi")) Is Nothing) Then
            Me.Tables.Add(New ElementiCompilativiDataTable(ds.Tables("ElementiCompilativi")))
        End If
        If (Not (ds.Tables("ElementiMultipli")) Is Nothing) Then
            Me.Tables.Add(New ElementiMultipliDataTable(ds.Tables("ElementiMultipli")))
        End If
        If (Not (ds.Tables("ElementiValutativi")) Is Nothing) Then
            Me.Tables.Add(New ElementiValutativiDataTable(ds.Tables("ElementiValutativi")))
        End If
        If (Not (ds.Tables("NormeParagrafi")) Is Nothing) Then
            Me.Tables.Add(New NormeParagrafiDataTable(ds.Tables("NormeParagrafi")))
        End If
        If (Not (ds.Tables("NormeParagrafi_RequisitiCompilativi")) Is Nothing) Then
            Me.Tables.Add(New NormeParagrafi_RequisitiCompilativiDataTable(ds.Tables("NormeParagrafi_RequisitiCompilativi")))
        End If
        If (Not (ds.Tables("NormeParagrafi_RequisitiValutativi")) Is Nothing) Then
            Me.Tables.Add(New NormeParagrafi_RequisitiValutativiDataTable(ds.Tables("NormeParagrafi_RequisitiValutativi")))
        End If
        If (Not (ds.Tables("RequisitiCompilativi")) Is Nothing) Then
            Me.Tables.Add(New RequisitiCompilativiDataTable(ds.Tables("RequisitiCompilativi")))
        End If
        If (Not (ds.Tables("RequisitiValutativi")) Is Nothing) Then
            Me.Tables.Add(New RequisitiValutativiDataTable(ds.Tables("RequisitiValutativi")))
        End If
        If (Not (ds.Tables("RisposteMultiple")) Is Nothing) Then
            Me.Tables.Add(New RisposteMultipleDataTable(ds.Tables("RisposteMultiple")))
        End If
        If (Not (ds.Tables("Sezioni")) Is Nothing) Then
            Me.Tables.Add(New SezioniDataTable(ds.Tables("Sezioni")))
        End If
        If (Not (ds.Tables("Paragrafi")) Is Nothing) Then
            Me.Tables.Add(New ParagrafiDataTable(ds.Tables("Paragrafi")))
        End If
        If (Not (ds.Tables("AiutiCompilativi")) Is Nothing) Then
            Me.Tables.Add(New AiutiCompilativiDataTable(ds.Tables("AiutiCompilativi")))
        End If
        If (Not (ds.Tables("AiutiValutativi")) Is Nothing) Then
            Me.Tables.Add(New AiutiValutativiDataTable(ds.Tables("AiutiValutativi")))
        End If
        If (Not (ds.Tables("Esempi")) Is Nothing) Then
            Me.Tables.Add(New EsempiDataTable(ds.Tables("Esempi")))
        End If
        If (Not (ds.Tables("Variabili")) Is Nothing) Then
            Me.Tables.Add(New VariabiliDataTable(ds.Tables("Variabili")))
        End If
        If (Not (ds.Tables("DatiModulo")) Is Nothing) Then
            Me.Tables.Add(New DatiModuloDataTable(ds.Tables("DatiModulo")))
        End If
        If (Not (ds.Tables("Norme")) Is Nothing) Then
            Me.Tables.Add(New NormeDataTable(ds.Tables("Norme")))
        End If
        ' The dataset-level settings are copied before Merge for the same reason as in the
        ' constructor: matching and comparison follow the source's locale and case rules.
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Unlike the constructor, ds holds rows here, so this Merge brings in the data as well as
        ' relations and any extra tables. preserveChanges False lets incoming values overwrite
        ' what is present.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' InitVars comes after Merge so that the relation fields find the relations Merge has just
        ' added.
        Me.InitVars
    End Sub
    
    ''' <summary>
    ''' Produces the schema of the current tables and relations as an XmlSchema object by writing it
    ''' out and parsing it back.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As Xml.Schema.XmlSchema
        Dim stream As IO.MemoryStream = New IO.MemoryStream
        ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8 without a byte order
        ' mark into the memory stream.
        Me.WriteXmlSchema(New Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound because WriteXmlSchema leaves the position at the end; reading
        ' from there would find no content.
        stream.Position = 0
        ' With Nothing as the validation handler, XmlSchema.Read throws an XmlSchemaException on a
        ' schema error instead of reporting it through a callback.
        Return Xml.Schema.XmlSchema.Read(New Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Friend so that loading code in the same assembly can refresh the cached references. Call it
    ''' after anything that adds, removes or replaces entries in Tables or Relations, or the typed
    ''' properties keep pointing at the old objects.
    ''' </summary>
    Friend Sub InitVars()
        ' Tables(name) gives Nothing for an absent name and CType passes Nothing through. A table
        ' of that name that is not an AllegatiDataTable would make the cast throw an
        ' InvalidCastException.
        Me.tableAllegati = CType(Me.Tables("Allegati"),AllegatiDataTable)
        If (Not (Me.tableAllegati) Is Nothing) Then
            ' Each typed table gets its own InitVars call only when present, so a missing table
            ' never leads to a call on Nothing.
            Me.tableAllegati.InitVars
        End If
        Me.tableCapitoliCompilativi = CType(Me.Tables("CapitoliCompilativi"),CapitoliCompilativiDataTable)
        If (Not (Me.tableCapitoliCompilativi) Is Nothing) Then
            Me.tableCapitoliCompilativi.InitVars
        End If
        Me.tableCapitoliValutativi = CType(Me.Tables("CapitoliValutativi"),CapitoliValutativiDataTable)
        If (Not (Me.tableCapitoliValutativi) Is Nothing) Then
            Me.tableCapitoliValutativi.InitVars
        End If
        Me.tableCommi = CType(Me.Tables("Commi"),CommiDataTable)
        If (Not (Me.tableCommi) Is Nothing) Then
            Me.tableCommi.InitVars
        End If
        Me.tableElementiCompilativi = CType(Me.Tables("ElementiCompilativi"),ElementiCompilativiDataTable)
        If (Not (Me.tableElementiCompilativi) Is Nothing) Then
            Me.tableElementiCompilativi.InitVars
        End If
        Me.tableElementiMultipli = CType(Me.Tables("ElementiMultipli"),ElementiMultipliDataTable)
        If (Not (Me.tableElementiMultipli) Is Nothing) Then
            Me.tableElementiMultipli.InitVars
        End If
        Me.tableElementiValutativi = CType(Me.Tables("ElementiValutativi"),ElementiValutativiDataTable)
        If (Not (Me.tableElementiValutativi) Is Nothing) Then
            Me.tableElementiValutativi.InitVars
        End If
        Me.tableNormeParagrafi = CType(Me.Tables("NormeParagrafi"),NormeParagrafiDataTable)
        If (Not (Me.tableNormeParagrafi) Is Nothing) Then
            Me.tableNormeParagrafi.InitVars
        End If
        ' The lookup string must match the table name exactly, underscore included. Whether the
        ' match is case-sensitive follows the Tables collection's rules, not this code.
        Me.tableNormeParagrafi_RequisitiCompilativi = CType(Me.Tables("NormeParagrafi_RequisitiCompilativi"),NormeParagrafi_RequisitiCompilativiDataTable)
        If (Not (Me.tableNormeParagrafi_RequisitiCompilativi) Is Nothing) Then
            Me.tableNormeParagrafi_RequisitiCompilativi.InitVars
        End If
        Me.tableNormeParagrafi_RequisitiValutativi = CType(Me.Tables("NormeParagrafi_RequisitiValutativi"),NormeParagrafi_RequisitiValutativiDataTable)
        If (Not (Me.tableNormeParagrafi_RequisitiValutativi) Is Nothing) Then
            Me.tableNormeParagrafi_RequisitiValutativi.InitVars
        End If
        Me.tableRequisitiCompilativi = CType(Me.Tables("RequisitiCompilativi"),RequisitiCompilativiDataTable)
        If (Not (Me.tableRequisitiCompilativi) Is Nothing) Then
            Me.tableRequisitiCompilativi.InitVars
        End If
        Me.tableRequisitiValutativi = CType(Me.Tables("RequisitiValutativi"),RequisitiValutativiDataTable)
        If (Not (Me.tableRequisitiValutativi) Is Nothing) Then
            Me.tableRequisitiValutativi.InitVars
        End If
        Me.tableRisposteMultiple = CType(Me.Tables("RisposteMultiple"),RisposteMultipleDataTable)
        If (Not (Me.tableRisposteMultiple) Is Nothing) Then
            Me.tableRisposteMultiple.InitVars
        End If
        Me.tableSezioni = CType(Me.Tables("Sezioni"),SezioniDataTable)
        If (Not (Me.tableSezioni) Is Nothing) Then
            Me.tableSezioni.InitVars
        End If
        Me.tableParagrafi = CType(Me.Tables("Paragrafi"),ParagrafiDataTable)
        If (Not (Me.tableParagrafi) Is Nothing) Then
            Me.tableParagrafi.InitVars
        End If
        Me.tableAiutiCompilativi = CType(Me.Tables("AiutiCompilativi"),AiutiCompilativiDataTable)
        If (Not (Me.tableAiutiCompilativi) Is Nothing) Then
            Me.tableAiutiCompilativi.InitVars
        End If
        Me.tableAiutiValutativi = CType(Me.Tables("AiutiValutativi"),AiutiValutativiDataTable)
        If (Not (Me.tableAiutiValutativi) Is Nothing) Then
            Me.tableAiutiValutativi.InitVars
        End If
        Me.tableEsempi = CType(Me.Tables("Esempi"),EsempiDataTable)
        If (Not (Me.tableEsempi) Is Nothing) Then
            Me.tableEsempi.InitVars
        End If
        Me.tableVariabili = CType(Me.Tables("Variabili"),VariabiliDataTable)
        If (Not (Me.tableVariabili) Is Nothing) Then
            Me.tableVariabili.InitVars
        End If
        Me.tableDatiModulo = CType(Me.Tables("DatiModulo"),DatiModuloDataTable)
        If (Not (Me.tableDatiModulo) Is Nothing) Then
            Me.tableDatiModulo.InitVars
        End If
        ' All 21 table fields are set before any relation field, but nothing below reads the table
        ' fields, so the two groups could run in either order.
        Me.tableNorme = CType(Me.Tables("Norme"),NormeDataTable)
        If (Not (Me.tableNorme) Is Nothing) Then
            Me.tableNorme.InitVars
        End If
        ' Relations(name) gives Nothing for an unknown name, so after loading a schema without
        ' CommiEsempi this field is Nothing and no exception is raised.
        Me.relationCommiEsempi = Me.Relations("CommiEsempi")
        Me.relationCommiAiutiValutativi = Me.Relations("CommiAiutiValutativi")
        Me.relationCommiAiutiCompilativi = Me.Relations("CommiAiutiCompilativi")
        Me.relationRequisitiCompilativiParagrafi = Me.Relations("RequisitiCompilativiParagrafi")
        Me.relationElementiMultipliRisposteMultiple = Me.Relations("ElementiMultipliRisposteMultiple")
        Me.relationCapitoliValutativiRequisitiValutativi = Me.Relations("CapitoliValutativiRequisitiValutativi")
        Me.relationCapitoliCompilativiRequisitiCompilativi = Me.Relations("CapitoliCompilativiRequisitiCompilativi")
        ' Two relations point to NormeParagrafi_RequisitiValutativi, one named after
        ' NormeParagrafi and one after RequisitiValutativi, and the lines that follow pair them
        ' the same way for the compilativi link table.
        Me.relationNormeParagrafiNormeParagrafi_RequisitiValutativi = Me.Relations("NormeParagrafiNormeParagrafi_RequisitiValutativi")
        Me.relationRequisitiValutativiNormeParagrafi_RequisitiValutativi = Me.Relations("RequisitiValutativiNormeParagrafi_RequisitiValutativi")
        Me.relationNormeParagrafiNormeParagrafi_RequisitiCompilativi = Me.Relations("NormeParagrafiNormeParagrafi_RequisitiCompilativi")
        Me.relationRequisitiCompilativiNormeParagrafi_RequisitiCompilativi = Me.Relations("RequisitiCompilativiNormeParagrafi_RequisitiCompilativi")
        Me.relationNormeNormeParagrafi = Me.Relations("NormeNormeParagrafi")
        Me.relationCommiElementiValutativi = Me.Relations("CommiElementiValutativi")
        Me.relationElementiValutativiElementiMultipli = Me.Relations("ElementiValutativiElementiMultipli")
        Me.relationParagrafiElementiCompilativi = Me.Relations("ParagrafiElementiCompilativi")
        ' RequisitiValutativiCommi is looked up like the rest. If a later schema drops or renames
        ' it, this field becomes Nothing without any warning.
        Me.relationRequisitiValutativiCommi = Me.Relations("RequisitiValutativiCommi")
        Me.relationSezioniCapitoliValutativi = Me.Relations("SezioniCapitoliValutativi")
        Me.relationSezioniCapitoliCompilativi = Me.Relations("SezioniCapitoliCompilativi")
        ' CommiAllegati is the last of the 19 relation lookups. A new relation added to the schema
        ' needs its own field and a line here, or it stays reachable only through Relations by
        ' name.
        Me.relationCommiAllegati = Me.Relations("CommiAllegati")
    End Sub
    
End Class
