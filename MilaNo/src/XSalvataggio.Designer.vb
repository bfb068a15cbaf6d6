Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Diagnostics.DebuggerStepThrough()>  _
Partial Public Class XSalvataggio
    Inherits Global.System.Data.DataSet
    
    Private tableDatiModulo As DatiModuloDataTable
    
    Private tableElementiCompilativi As ElementiCompilativiDataTable
    
    Private tableVariabili As VariabiliDataTable
    
    Private tableFtRiepilogo As FtRiepilogoDataTable
    
    Private tableFtValutazione As FtValutazioneDataTable
    
    Private tableFtAllegati As FtAllegatiDataTable
    
    Private tableFtImmagini As FtImmaginiDataTable
    
    Private tableArVariabili As ArVariabiliDataTable
    
    Private tableFtVariabili As FtVariabiliDataTable
    
    Private tableArImmagini As ArImmaginiDataTable
    
    Private tableArValutazione As ArValutazioneDataTable
    
    Private tableArRiepilogo As ArRiepilogoDataTable
    
    Private tableArValutazioneAssistita As ArValutazioneAssistitaDataTable
    
    Private tableArVAElementi As ArVAElementiDataTable
    
    Private tableArVASequenza As ArVASequenzaDataTable
    
    Private tableArVARisposte As ArVARisposteDataTable
    
    Private tableCopertine As CopertineDataTable
    
    Private tableRevisioni As RevisioniDataTable
    
    Private tableNorme As NormeDataTable
    
    Private tableIntestazioni As IntestazioniDataTable
    
    Private tableDirettive As DirettiveDataTable
    
    Private tableDisposizioni As DisposizioniDataTable
    
    Private tableArCriticitaTipologia As ArCriticitaTipologiaDataTable
    
    Private tableDocumentiAllegati As DocumentiAllegatiDataTable
    
    Private tableToDo As ToDoDataTable
    
    Private tableArCriticita As ArCriticitaDataTable
    
    Public Sub New()
        MyBase.New
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DatiModulo")) Is Nothing) Then
                Me.Tables.Add(New DatiModuloDataTable(ds.Tables("DatiModulo")))
            End If
            If (Not (ds.Tables("ElementiCompilativi")) Is Nothing) Then
                Me.Tables.Add(New ElementiCompilativiDataTable(ds.Tables("ElementiCompilativi")))
            End If
            If (Not (ds.Tables("Variabili")) Is Nothing) Then
                Me.Tables.Add(New VariabiliDataTable(ds.Tables("Variabili")))
            End If
            If (Not (ds.Tables("FtRiepilogo")) Is Nothing) Then
                Me.Tables.Add(New FtRiepilogoDataTable(ds.Tables("FtRiepilogo")))
            End If
            If (Not (ds.Tables("FtValutazione")) Is Nothing) Then
                Me.Tables.Add(New FtValutazioneDataTable(ds.Tables("FtValutazione")))
            End If
            If (Not (ds.Tables("FtAllegati")) Is Nothing) Then
                Me.Tables.Add(New FtAllegatiDataTable(ds.Tables("FtAllegati")))
            End If
            If (Not (ds.Tables("FtImmagini")) Is Nothing) Then
                Me.Tables.Add(New FtImmaginiDataTable(ds.Tables("FtImmagini")))
            End If
            If (Not (ds.Tables("ArVariabili")) Is Nothing) Then
                Me.Tables.Add(New ArVariabiliDataTable(ds.Tables("ArVariabili")))
            End If
            If (Not (ds.Tables("FtVariabili")) Is Nothing) Then
                Me.Tables.Add(New FtVariabiliDataTable(ds.Tables("FtVariabili")))
            End If
            If (Not (ds.Tables("ArImmagini")) Is Nothing) Then
                Me.Tables.Add(New ArImmaginiDataTable(ds.Tables("ArImmagini")))
            End If
            If (Not (ds.Tables("ArValutazione")) Is Nothing) Then
                Me.Tables.Add(New ArValutazioneDataTable(ds.Tables("ArValutazione")))
            End If
            If (Not (ds.Tables("ArRiepilogo")) Is Nothing) Then
                Me.Tables.Add(New ArRiepilogoDataTable(ds.Tables("ArRiepilogo")))
            End If
            If (Not (ds.Tables("ArValutazioneAssistita")) Is Nothing) Then
                Me.Tables.Add(New ArValutazioneAssistitaDataTable(ds.Tables("ArValutazioneAssistita")))
            End If
            If (Not (ds.Tables("ArVAElementi")) Is Nothing) Then
                Me.Tables.Add(New ArVAElementiDataTable(ds.Tables("ArVAElementi")))
            End If
            If (Not (ds.Tables("ArVASequenza")) Is Nothing) Then
                Me.Tables.Add(New ArVASequenzaDataTable(ds.Tables("ArVASequenza")))
            End If
            If (Not (ds.Tables("ArVARisposte")) Is Nothing) Then
                Me.Tables.Add(New ArVARisposteDataTable(ds.Tables("ArVARisposte")))
            End If
            If (Not (ds.Tables("Copertine")) Is Nothing) Then
                Me.Tables.Add(New CopertineDataTable(ds.Tables("Copertine")))
            End If
            If (Not (ds.Tables("Revisioni")) Is Nothing) Then
                Me.Tables.Add(New RevisioniDataTable(ds.Tables("Revisioni")))
            End If
            If (Not (ds.Tables("Norme")) Is Nothing) Then
                Me.Tables.Add(New NormeDataTable(ds.Tables("Norme")))
            End If
            If (Not (ds.Tables("Intestazioni")) Is Nothing) Then
                Me.Tables.Add(New IntestazioniDataTable(ds.Tables("Intestazioni")))
            End If
            If (Not (ds.Tables("Direttive")) Is Nothing) Then
                Me.Tables.Add(New DirettiveDataTable(ds.Tables("Direttive")))
            End If
            If (Not (ds.Tables("Disposizioni")) Is Nothing) Then
                Me.Tables.Add(New DisposizioniDataTable(ds.Tables("Disposizioni")))
            End If
            If (Not (ds.Tables("ArCriticitaTipologia")) Is Nothing) Then
                Me.Tables.Add(New ArCriticitaTipologiaDataTable(ds.Tables("ArCriticitaTipologia")))
            End If
            If (Not (ds.Tables("DocumentiAllegati")) Is Nothing) Then
                Me.Tables.Add(New DocumentiAllegatiDataTable(ds.Tables("DocumentiAllegati")))
            End If
            If (Not (ds.Tables("ToDo")) Is Nothing) Then
                Me.Tables.Add(New ToDoDataTable(ds.Tables("ToDo")))
            End If
            If (Not (ds.Tables("ArCriticita")) Is Nothing) Then
                Me.Tables.Add(New ArCriticitaDataTable(ds.Tables("ArCriticita")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.InitClass
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatiModulo() As DatiModuloDataTable
        Get
            Return Me.tableDatiModulo
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ElementiCompilativi() As ElementiCompilativiDataTable
        Get
            Return Me.tableElementiCompilativi
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Variabili() As VariabiliDataTable
        Get
            Return Me.tableVariabili
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FtRiepilogo() As FtRiepilogoDataTable
        Get
            Return Me.tableFtRiepilogo
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FtValutazione() As FtValutazioneDataTable
        Get
            Return Me.tableFtValutazione
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FtAllegati() As FtAllegatiDataTable
        Get
            Return Me.tableFtAllegati
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FtImmagini() As FtImmaginiDataTable
        Get
            Return Me.tableFtImmagini
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArVariabili() As ArVariabiliDataTable
        Get
            Return Me.tableArVariabili
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FtVariabili() As FtVariabiliDataTable
        Get
            Return Me.tableFtVariabili
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArImmagini() As ArImmaginiDataTable
        Get
            Return Me.tableArImmagini
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArValutazione() As ArValutazioneDataTable
        Get
            Return Me.tableArValutazione
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArRiepilogo() As ArRiepilogoDataTable
        Get
            Return Me.tableArRiepilogo
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArValutazioneAssistita() As ArValutazioneAssistitaDataTable
        Get
            Return Me.tableArValutazioneAssistita
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArVAElementi() As ArVAElementiDataTable
        Get
            Return Me.tableArVAElementi
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArVASequenza() As ArVASequenzaDataTable
        Get
            Return Me.tableArVASequenza
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArVARisposte() As ArVARisposteDataTable
        Get
            Return Me.tableArVARisposte
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Copertine() As CopertineDataTable
        Get
            Return Me.tableCopertine
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Revisioni() As RevisioniDataTable
        Get
            Return Me.tableRevisioni
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Norme() As NormeDataTable
        Get
            Return Me.tableNorme
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Intestazioni() As IntestazioniDataTable
        Get
            Return Me.tableIntestazioni
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Direttive() As DirettiveDataTable
        Get
            Return Me.tableDirettive
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Disposizioni() As DisposizioniDataTable
        Get
            Return Me.tableDisposizioni
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArCriticitaTipologia() As ArCriticitaTipologiaDataTable
        Get
            Return Me.tableArCriticitaTipologia
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DocumentiAllegati() As DocumentiAllegatiDataTable
        Get
            Return Me.tableDocumentiAllegati
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ToDo() As ToDoDataTable
        Get
            Return Me.tableToDo
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArCriticita() As ArCriticitaDataTable
        Get
            Return Me.tableArCriticita
        End Get
    End Property
    
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As XSalvataggio = CType(MyBase.Clone,XSalvataggio)
        cln.InitVars
        Return cln
    End Function
    
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        Me.Reset
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
        ds.ReadXml(reader)
        If (Not (ds.Tables("DatiModulo")) Is Nothing) Then
            Me.Tables.Add(New DatiModuloDataTable(ds.Tables("DatiModulo")))
        End If
        If (Not (ds.Tables("ElementiCompilativi")) Is Nothing) Then
            Me.Tables.Add(New ElementiCompilativiDataTable(ds.Tables("ElementiCompilativi")))
        End If
        If (Not (ds.Tables("Variabili")) Is Nothing) Then
            Me.Tables.Add(New VariabiliDataTable(ds.Tables("Variabili")))
        End If
        If (Not (ds.Tables("FtRiepilogo")) Is Nothing) Then
            Me.Tables.Add(New FtRiepilogoDataTable(ds.Tables("FtRiepilogo")))
        End If
        If (Not (ds.Tables("FtValutazione")) Is Nothing) Then
            Me.Tables.Add(New FtValutazioneDataTable(ds.Tables("FtValutazione")))
        End If
        If (Not (ds.Tables("FtAllegati")) Is Nothing) Then
            Me.Tables.Add(New FtAllegatiDataTable(ds.Tables("FtAllegati")))
        End If
        If (Not (ds.Tables("FtImmagini")) Is Nothing) Then
            Me.Tables.Add(New FtImmaginiDataTable(ds.Tables("FtImmagini")))
        End If
        If (Not (ds.Tables("ArVariabili")) Is Nothing) Then
            Me.Tables.Add(New ArVariabiliDataTable(ds.Tables("ArVariabili")))
        End If
        If (Not (ds.Tables("FtVariabili")) Is Nothing) Then
            Me.Tables.Add(New FtVariabiliDataTable(ds.Tables("FtVariabili")))
        End If
        If (Not (ds.Tables("ArImmagini")) Is Nothing) Then
            Me.Tables.Add(New ArImmaginiDataTable(ds.Tables("ArImmagini")))
        End If
        If (Not (ds.Tables("ArValutazione")) Is Nothing) Then
            Me.Tables.Add(New ArValutazioneDataTable(ds.Tables("ArValutazione")))
        End If
        If (Not (ds.Tables("ArRiepilogo")) Is Nothing) Then
            Me.Tables.Add(New ArRiepilogoDataTable(ds.Tables("ArRiepilogo")))
        End If
        If (Not (ds.Tables("ArValutazioneAssistita")) Is Nothing) Then
            Me.Tables.Add(New ArValutazioneAssistitaDataTable(ds.Tables("ArValutazioneAssistita")))
        End If
        If (Not (ds.Tables("ArVAElementi")) Is Nothing) Then
            Me.Tables.Add(New ArVAElementiDataTable(ds.Tables("ArVAElementi")))
        End If
        If (Not (ds.Tables("ArVASequenza")) Is Nothing) Then
            Me.Tables.Add(New ArVASequenzaDataTable(ds.Tables("ArVASequenza")))
        End If
        If (Not (ds.Tables("ArVARisposte")) Is Nothing) Then
            Me.Tables.Add(New ArVARisposteDataTable(ds.Tables("ArVARisposte")))
        End If
        If (Not (ds.Tables("Copertine")) Is Nothing) Then
            Me.Tables.Add(New CopertineDataTable(ds.Tables("Copertine")))
        End If
        If (Not (ds.Tables("Revisioni")) Is Nothing) Then
            Me.Tables.Add(New RevisioniDataTable(ds.Tables("Revisioni")))
        End If
        If (Not (ds.Tables("Norme")) Is Nothing) Then
            Me.Tables.Add(New NormeDataTable(ds.Tables("Norme")))
        End If
        If (Not (ds.Tables("Intestazioni")) Is Nothing) Then
            Me.Tables.Add(New IntestazioniDataTable(ds.Tables("Intestazioni")))
        End If
        If (Not (ds.Tables("Direttive")) Is Nothing) Then
            Me.Tables.Add(New DirettiveDataTable(ds.Tables("Direttive")))
        End If
        If (Not (ds.Tables("Disposizioni")) Is Nothing) Then
            Me.Tables.Add(New DisposizioniDataTable(ds.Tables("Disposizioni")))
        End If
        If (Not (ds.Tables("ArCriticitaTipologia")) Is Nothing) Then
            Me.Tables.Add(New ArCriticitaTipologiaDataTable(ds.Tables("ArCriticitaTipologia")))
        End If
        If (Not (ds.Tables("DocumentiAllegati")) Is Nothing) Then
            Me.Tables.Add(New DocumentiAllegatiDataTable(ds.Tables("DocumentiAllegati")))
        End If
        If (Not (ds.Tables("ToDo")) Is Nothing) Then
            Me.Tables.Add(New ToDoDataTable(ds.Tables("ToDo")))
        End If
        If (Not (ds.Tables("ArCriticita")) Is Nothing) Then
            Me.Tables.Add(New ArCriticitaDataTable(ds.Tables("ArCriticita")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars
    End Sub
    
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    Friend Sub InitVars()
        Me.tableDatiModulo = CType(Me.Tables("DatiModulo"),DatiModuloDataTable)
        If (Not (Me.tableDatiModulo) Is Nothing) Then
            Me.tableDatiModulo.InitVars
        End If
        Me.tableElementiCompilativi = CType(Me.Tables("ElementiCompilativi"),ElementiCompilativiDataTable)
        If (Not (Me.tableElementiCompilativi) Is Nothing) Then
            Me.tableElementiCompilativi.InitVars
        End If
        Me.tableVariabili = CType(Me.Tables("Variabili"),VariabiliDataTable)
        If (Not (Me.tableVariabili) Is Nothing) Then
            Me.tableVariabili.InitVars
        End If
        Me.tableFtRiepilogo = CType(Me.Tables("FtRiepilogo"),FtRiepilogoDataTable)
        If (Not (Me.tableFtRiepilogo) Is Nothing) Then
            Me.tableFtRiepilogo.InitVars
        End If
        Me.tableFtValutazione = CType(Me.Tables("FtValutazione"),FtValutazioneDataTable)
        If (Not (Me.tableFtValutazione) Is Nothing) Then
            Me.tableFtValutazione.InitVars
        End If
        Me.tableFtAllegati = CType(Me.Tables("FtAllegati"),FtAllegatiDataTable)
        If (Not (Me.tableFtAllegati) Is Nothing) Then
            Me.tableFtAllegati.InitVars
        End If
        Me.tableFtImmagini = CType(Me.Tables("FtImmagini"),FtImmaginiDataTable)
        If (Not (Me.tableFtImmagini) Is Nothing) Then
            Me.tableFtImmagini.InitVars
        End If
        Me.tableArVariabili = CType(Me.Tables("ArVariabili"),ArVariabiliDataTable)
        If (Not (Me.tableArVariabili) Is Nothing) Then
            Me.tableArVariabili.InitVars
        End If
        Me.tableFtVariabili = CType(Me.Tables("FtVariabili"),FtVariabiliDataTable)
        If (Not (Me.tableFtVariabili) Is Nothing) Then
            Me.tableFtVariabili.InitVars
        End If
        Me.tableArImmagini = CType(Me.Tables("ArImmagini"),ArImmaginiDataTable)
        If (Not (Me.tableArImmagini) Is Nothing) Then
            Me.tableArImmagini.InitVars
        End If
        Me.tableArValutazione = CType(Me.Tables("ArValutazione"),ArValutazioneDataTable)
        If (Not (Me.tableArValutazione) Is Nothing) Then
            Me.tableArValutazione.InitVars
        End If
        Me.tableArRiepilogo = CType(Me.Tables("ArRiepilogo"),ArRiepilogoDataTable)
        If (Not (Me.tableArRiepilogo) Is Nothing) Then
            Me.tableArRiepilogo.InitVars
        End If
        Me.tableArValutazioneAssistita = CType(Me.Tables("ArValutazioneAssistita"),ArValutazioneAssistitaDataTable)
        If (Not (Me.tableArValutazioneAssistita) Is Nothing) Then
            Me.tableArValutazioneAssistita.InitVars
        End If
        Me.tableArVAElementi = CType(Me.Tables("ArVAElementi"),ArVAElementiDataTable)
        If (Not (Me.tableArVAElementi) Is Nothing) Then
            Me.tableArVAElementi.InitVars
        End If
        Me.tableArVASequenza = CType(Me.Tables("ArVASequenza"),ArVASequenzaDataTable)
        If (Not (Me.tableArVASequenza) Is Nothing) Then
            Me.tableArVASequenza.InitVars
        End If
        Me.tableArVARisposte = CType(Me.Tables("ArVARisposte"),ArVARisposteDataTable)
        If (Not (Me.tableArVARisposte) Is Nothing) Then
            Me.tableArVARisposte.InitVars
        End If
        Me.tableCopertine = CType(Me.Tables("Copertine"),CopertineDataTable)
        If (Not (Me.tableCopertine) Is Nothing) Then
            Me.tableCopertine.InitVars
        End If
        Me.tableRevisioni = CType(Me.Tables("Revisioni"),RevisioniDataTable)
        If (Not (Me.tableRevisioni) Is Nothing) Then
            Me.tableRevisioni.InitVars
        End If
        Me.tableNorme = CType(Me.Tables("Norme"),NormeDataTable)
        If (Not (Me.tableNorme) Is Nothing) Then
            Me.tableNorme.InitVars
        End If
        Me.tableIntestazioni = CType(Me.Tables("Intestazioni"),IntestazioniDataTable)
        If (Not (Me.tableIntestazioni) Is Nothing) Then
            Me.tableIntestazioni.InitVars
        End If
        Me.tableDirettive = CType(Me.Tables("Direttive"),DirettiveDataTable)
        If (Not (Me.tableDirettive) Is Nothing) Then
            Me.tableDirettive.InitVars
        End If
        Me.tableDisposizioni = CType(Me.Tables("Disposizioni"),DisposizioniDataTable)
        If (Not (Me.tableDisposizioni) Is Nothing) Then
            Me.tableDisposizioni.InitVars
        End If
        Me.tableArCriticitaTipologia = CType(Me.Tables("ArCriticitaTipologia"),ArCriticitaTipologiaDataTable)
        If (Not (Me.tableArCriticitaTipologia) Is Nothing) Then
            Me.tableArCriticitaTipologia.InitVars
        End If
        Me.tableDocumentiAllegati = CType(Me.Tables("DocumentiAllegati"),DocumentiAllegatiDataTable)
        If (Not (Me.tableDocumentiAllegati) Is Nothing) Then
            Me.tableDocumentiAllegati.InitVars
        End If
        Me.tableToDo = CType(Me.Tables("ToDo"),ToDoDataTable)
        If (Not (Me.tableToDo) Is Nothing) Then
            Me.tableToDo.InitVars
        End If
        Me.tableArCriticita = CType(Me.Tables("ArCriticita"),ArCriticitaDataTable)
        If (Not (Me.tableArCriticita) Is Nothing) Then
            Me.tableArCriticita.InitVars
        End If
    End Sub
    
End Class
