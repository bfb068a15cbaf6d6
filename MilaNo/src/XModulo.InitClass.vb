' Builds the schema of a typed DataSet in code. It sets the culture, case and XML naming that
' apply to the whole set, then creates the twenty tables and adds them to Tables. Next it ties
' parent and child tables with cascading foreign-key constraints, and after that adds the matching
' DataRelations used to move between parent and child rows. Each constraint names columns of two
' tables, and ForeignKeyConstraint needs both tables in the same DataSet, so every table is added
' before the first constraint is built. The constraints form three chains: a compilative one
' starting at Sezioni, a valutative one through Commi, and a Norme one that feeds two junction
' tables.
Option Strict Off
Option Explicit On
Partial Public Class XModulo
    Inherits DataSet
    
    Private Sub InitClass()
        ' DataSetName is the root element name that WriteXml and ReadXml use for this set. It also
        ' names the set when a schema is inferred or written.
        Me.DataSetName = "XModulo"
        Me.Prefix = ""
        ' The namespace is put on the XML written by WriteXml and WriteXmlSchema. Documents read
        ' back must carry the same namespace for their elements to map onto these tables. The
        ' empty Prefix set just above means elements are written with no namespace prefix.
        Me.Namespace = "http://www.tempuri.org/XModulo.xsd"
        ' The culture set here is used for string comparison, sorting and Select expressions in
        ' every table, unless a table sets its own Locale. Comparisons of text key values follow
        ' Italian rules.
        Me.Locale = New System.Globalization.CultureInfo("it-IT")
        ' With CaseSensitive off, two string values that differ only in letter case count as
        ' equal. This holds for unique keys, lookups and sort order. So two rows whose text keys
        ' differ only in case collide on a key.
        Me.CaseSensitive = false
        ' With EnforceConstraints on, any change that breaks a unique or foreign-key rule throws a
        ' ConstraintException at once. A bulk load that adds child rows before their parents has
        ' to turn this off first and turn it back on when done. Turning it back on throws if any
        ' row still breaks a rule.
        Me.EnforceConstraints = true
        ' Each table is created and then added at once. The typed tables are the only way the
        ' later code reaches the columns, through properties such as comCodiceColumn.
        Me.tableAllegati = New AllegatiDataTable()
        MyBase.Tables.Add(Me.tableAllegati)
        Me.tableCapitoliCompilativi = New CapitoliCompilativiDataTable()
        MyBase.Tables.Add(Me.tableCapitoliCompilativi)
        Me.tableCapitoliValutativi = New CapitoliValutativiDataTable()
        MyBase.Tables.Add(Me.tableCapitoliValutativi)
        Me.tableCommi = New CommiDataTable()
        MyBase.Tables.Add(Me.tableCommi)
        Me.tableElementiCompilativi = New ElementiCompilativiDataTable()
        MyBase.Tables.Add(Me.tableElementiCompilativi)
        Me.tableElementiMultipli = New ElementiMultipliDataTable()
        MyBase.Tables.Add(Me.tableElementiMultipli)
        Me.tableElementiValutativi = New ElementiValutativiDataTable()
        MyBase.Tables.Add(Me.tableElementiValutativi)
        Me.tableNormeParagrafi = New NormeParagrafiDataTable()
        MyBase.Tables.Add(Me.tableNormeParagrafi)
        Me.tableNormeParagrafi_RequisitiCompilativi = New NormeParagrafi_RequisitiCompilativiDataTable()
        MyBase.Tables.Add(Me.tableNormeParagrafi_RequisitiCompilativi)
        Me.tableNormeParagrafi_RequisitiValutativi = New NormeParagrafi_RequisitiValutativiDataTable()
        MyBase.Tables.Add(Me.tableNormeParagrafi_RequisitiValutativi)
        Me.tableRequisitiCompilativi = New RequisitiCompilativiDataTable()
        MyBase.Tables.Add(Me.tableRequisitiCompilativi)
        Me.tableRequisitiValutativi = New RequisitiValutativiDataTable()
        MyBase.Tables.Add(Me.tableRequisitiValutativi)
        Me.tableRisposteMultiple = New RisposteMultipleDataTable()
        MyBase.Tables.Add(Me.tableRisposteMultiple)
        Me.tableSezioni = New SezioniDataTable()
        MyBase.Tables.Add(Me.tableSezioni)
        Me.tableParagrafi = New ParagrafiDataTable()
        MyBase.Tables.Add(Me.tableParagrafi)
        Me.tableAiutiCompilativi = New AiutiCompilativiDataTable()
        MyBase.Tables.Add(Me.tableAiutiCompilativi)
        Me.tableAiutiValutativi = New AiutiValutativiDataTable()
        MyBase.Tables.Add(Me.tableAiutiValutativi)
        Me.tableEsempi = New EsempiDataTable()
        MyBase.Tables.Add(Me.tableEsempi)
        ' Variabili and DatiModulo get no constraint or relation below. Their rows are not removed
        ' or rewritten by any cascade that starts in another table.
        Me.tableVariabili = New VariabiliDataTable()
        MyBase.Tables.Add(Me.tableVariabili)
        Me.tableDatiModulo = New DatiModuloDataTable()
        MyBase.Tables.Add(Me.tableDatiModulo)
        Me.tableNorme = New NormeDataTable()
        MyBase.Tables.Add(Me.tableNorme)
        ' fkc, pkc and cols are reused for every constraint below. pkc1 to pkc5 are declared only
        ' as wider keys come up, and once declared they are reassigned for each later key.
        Dim fkc As ForeignKeyConstraint
        Dim pkc As DataColumn
        Dim cols() As DataColumn
        pkc = Me.tableCommi.comCodiceColumn
        ' The array bound is the upper index, so DataColumn(0) holds one column and DataColumn(5)
        ' holds six. The bound must match the number of parent key columns passed alongside, or
        ' the constructor throws.
        cols = New DataColumn(0) {}
        cols(0) = Me.tableAllegati.comCodiceColumn
        ' The first argument is the parent (Commi) and the second is the child (Allegati). Every
        ' Allegati row with a non-null comCodice needs a Commi row with the same value. The
        ' constraint is added to the child table's collection.
        fkc = New ForeignKeyConstraint("CommiAllegati", New DataColumn() {pkc}, cols)
        Me.tableAllegati.Constraints.Add(fkc)
        ' AcceptRejectRule None means AcceptChanges or RejectChanges on a parent row leaves its
        ' child rows alone. Only edits and deletes travel down the chain; committing or rolling
        ' back does not.
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        ' With DeleteRule Cascade, deleting a Commi row also deletes every child row carrying its
        ' comCodice. Deleting a parent does not fail because it still has children.
        fkc.DeleteRule = System.Data.Rule.Cascade
        ' With UpdateRule Cascade, changing a parent key writes the new value into the matching
        ' child columns. For example, changing comCodice from 7 to 8 in Commi rewrites 7 to 8 in
        ' every Allegati row that had 7.
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' Sezioni is the root of both chapter chains. Deleting a section cascades into
        ' CapitoliCompilativi here and into CapitoliValutativi in the next block.
        pkc = Me.tableSezioni.sezNumeroColumn
        cols = New DataColumn(0) {}
        cols(0) = Me.tableCapitoliCompilativi.sezNumeroColumn
        fkc = New ForeignKeyConstraint("SezioniCapitoliCompilativi", New DataColumn() {pkc}, cols)
        Me.tableCapitoliCompilativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        pkc = Me.tableSezioni.sezNumeroColumn
        cols = New DataColumn(0) {}
        cols(0) = Me.tableCapitoliValutativi.sezNumeroColumn
        fkc = New ForeignKeyConstraint("SezioniCapitoliValutativi", New DataColumn() {pkc}, cols)
        Me.tableCapitoliValutativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' The key is three columns wide. Parent and child columns are paired by position: cvNumero
        ' with cvNumero, rvNumero with rvNumero, sezNumero with sezNumero. Reordering either list
        ' would pair the wrong columns without any error.
        pkc = Me.tableRequisitiValutativi.cvNumeroColumn
        Dim pkc1 As DataColumn
        pkc1 = Me.tableRequisitiValutativi.rvNumeroColumn
        Dim pkc2 As DataColumn
        pkc2 = Me.tableRequisitiValutativi.sezNumeroColumn
        ' Commi points to a RequisitiValutativi row by the triple (cvNumero, rvNumero, sezNumero).
        ' That puts Commi, and everything hanging off comCodice, under the valutative chain.
        cols = New DataColumn(2) {}
        cols(0) = Me.tableCommi.cvNumeroColumn
        cols(1) = Me.tableCommi.rvNumeroColumn
        cols(2) = Me.tableCommi.sezNumeroColumn
        fkc = New ForeignKeyConstraint("RequisitiValutativiCommi", New DataColumn() {pkc, pkc1, pkc2}, cols)
        Me.tableCommi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' Paragrafi's key has four columns, so pkc3 is declared here. The order (ccNumero,
        ' parNumero, rcNumero, sezNumero) is repeated in the relation built further down.
        pkc = Me.tableParagrafi.ccNumeroColumn
        pkc1 = Me.tableParagrafi.parNumeroColumn
        pkc2 = Me.tableParagrafi.rcNumeroColumn
        Dim pkc3 As DataColumn
        pkc3 = Me.tableParagrafi.sezNumeroColumn
        cols = New DataColumn(3) {}
        cols(0) = Me.tableElementiCompilativi.ccNumeroColumn
        cols(1) = Me.tableElementiCompilativi.parNumeroColumn
        cols(2) = Me.tableElementiCompilativi.rcNumeroColumn
        cols(3) = Me.tableElementiCompilativi.sezNumeroColumn
        ' This is the last link of the compilative chain. Changing sezNumero from 3 to 4 in
        ' Sezioni flows to CapitoliCompilativi, then RequisitiCompilativi, then Paragrafi, and
        ' finally to these ElementiCompilativi rows.
        fkc = New ForeignKeyConstraint("ParagrafiElementiCompilativi", New DataColumn() {pkc, pkc1, pkc2, pkc3}, cols)
        Me.tableElementiCompilativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' ElementiMultipli points to one ElementiValutativi row by the pair (comCodice, evId). The
        ' value of comCodice alone does not pick out the parent row.
        pkc = Me.tableElementiValutativi.comCodiceColumn
        pkc1 = Me.tableElementiValutativi.evIdColumn
        cols = New DataColumn(1) {}
        cols(0) = Me.tableElementiMultipli.comCodiceColumn
        cols(1) = Me.tableElementiMultipli.evIdColumn
        fkc = New ForeignKeyConstraint("ElementiValutativiElementiMultipli", New DataColumn() {pkc, pkc1}, cols)
        Me.tableElementiMultipli.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' A second cascade route out of Commi. Deleting a Commi row removes its ElementiValutativi
        ' rows, then their ElementiMultipli rows, then the RisposteMultiple rows under those.
        pkc = Me.tableCommi.comCodiceColumn
        cols = New DataColumn(0) {}
        cols(0) = Me.tableElementiValutativi.comCodiceColumn
        fkc = New ForeignKeyConstraint("CommiElementiValutativi", New DataColumn() {pkc}, cols)
        Me.tableElementiValutativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' Norme is keyed by five columns, all of which together identify a row. NormeParagrafi
        ' copies all five and adds npParagrafo for the junction tables further down.
        pkc = Me.tableNorme.norEnColumn
        pkc1 = Me.tableNorme.norIsoColumn
        pkc2 = Me.tableNorme.norNumeroColumn
        pkc3 = Me.tableNorme.norRevisioneColumn
        Dim pkc4 As DataColumn
        pkc4 = Me.tableNorme.norUniceiColumn
        cols = New DataColumn(4) {}
        cols(0) = Me.tableNormeParagrafi.norEnColumn
        cols(1) = Me.tableNormeParagrafi.norIsoColumn
        cols(2) = Me.tableNormeParagrafi.norNumeroColumn
        cols(3) = Me.tableNormeParagrafi.norRevisioneColumn
        cols(4) = Me.tableNormeParagrafi.norUniceiColumn
        fkc = New ForeignKeyConstraint("NormeNormeParagrafi", New DataColumn() {pkc, pkc1, pkc2, pkc3, pkc4}, cols)
        Me.tableNormeParagrafi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' NormeParagrafi_RequisitiCompilativi is a junction table. It has two parent constraints:
        ' this one to NormeParagrafi on six columns, and the next one to RequisitiCompilativi on
        ' three. A row is valid only when both parents exist.
        pkc = Me.tableNormeParagrafi.norEnColumn
        pkc1 = Me.tableNormeParagrafi.norIsoColumn
        pkc2 = Me.tableNormeParagrafi.norNumeroColumn
        pkc3 = Me.tableNormeParagrafi.norRevisioneColumn
        pkc4 = Me.tableNormeParagrafi.norUniceiColumn
        Dim pkc5 As DataColumn
        pkc5 = Me.tableNormeParagrafi.npParagrafoColumn
        ' The six-column array pairs by position with pkc to pkc5. norEn is first and npParagrafo
        ' is last on both sides.
        cols = New DataColumn(5) {}
        cols(0) = Me.tableNormeParagrafi_RequisitiCompilativi.norEnColumn
        cols(1) = Me.tableNormeParagrafi_RequisitiCompilativi.norIsoColumn
        cols(2) = Me.tableNormeParagrafi_RequisitiCompilativi.norNumeroColumn
        cols(3) = Me.tableNormeParagrafi_RequisitiCompilativi.norRevisioneColumn
        cols(4) = Me.tableNormeParagrafi_RequisitiCompilativi.norUniceiColumn
        cols(5) = Me.tableNormeParagrafi_RequisitiCompilativi.npParagrafoColumn
        fkc = New ForeignKeyConstraint("NormeParagrafiNormeParagrafi_RequisitiCompilativi", New DataColumn() {pkc, pkc1, pkc2, pkc3, pkc4, pkc5}, cols)
        Me.tableNormeParagrafi_RequisitiCompilativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' Because of this second constraint, deleting a RequisitiCompilativi row, or a Norme row
        ' through NormeParagrafi, removes the junction rows that reference it.
        pkc = Me.tableRequisitiCompilativi.ccNumeroColumn
        pkc1 = Me.tableRequisitiCompilativi.rcNumeroColumn
        pkc2 = Me.tableRequisitiCompilativi.sezNumeroColumn
        cols = New DataColumn(2) {}
        cols(0) = Me.tableNormeParagrafi_RequisitiCompilativi.ccNumeroColumn
        cols(1) = Me.tableNormeParagrafi_RequisitiCompilativi.rcNumeroColumn
        cols(2) = Me.tableNormeParagrafi_RequisitiCompilativi.sezNumeroColumn
        fkc = New ForeignKeyConstraint("RequisitiCompilativiNormeParagrafi_RequisitiCompilativi", New DataColumn() {pkc, pkc1, pkc2}, cols)
        Me.tableNormeParagrafi_RequisitiCompilativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' The same six-column NormeParagrafi key is loaded again, this time for the valutative
        ' junction table. pkc to pkc5 are reassigned because earlier blocks had pointed them at
        ' other tables.
        pkc = Me.tableNormeParagrafi.norEnColumn
        pkc1 = Me.tableNormeParagrafi.norIsoColumn
        pkc2 = Me.tableNormeParagrafi.norNumeroColumn
        pkc3 = Me.tableNormeParagrafi.norRevisioneColumn
        pkc4 = Me.tableNormeParagrafi.norUniceiColumn
        pkc5 = Me.tableNormeParagrafi.npParagrafoColumn
        cols = New DataColumn(5) {}
        cols(0) = Me.tableNormeParagrafi_RequisitiValutativi.norEnColumn
        cols(1) = Me.tableNormeParagrafi_RequisitiValutativi.norIsoColumn
        cols(2) = Me.tableNormeParagrafi_RequisitiValutativi.norNumeroColumn
        cols(3) = Me.tableNormeParagrafi_RequisitiValutativi.norRevisioneColumn
        cols(4) = Me.tableNormeParagrafi_RequisitiValutativi.norUniceiColumn
        cols(5) = Me.tableNormeParagrafi_RequisitiValutativi.npParagrafoColumn
        fkc = New ForeignKeyConstraint("NormeParagrafiNormeParagrafi_RequisitiValutativi", New DataColumn() {pkc, pkc1, pkc2, pkc3, pkc4, pkc5}, cols)
        Me.tableNormeParagrafi_RequisitiValutativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' The second parent of the valutative junction table uses the same (cvNumero, rvNumero,
        ' sezNumero) key as the Commi constraint above.
        pkc = Me.tableRequisitiValutativi.cvNumeroColumn
        pkc1 = Me.tableRequisitiValutativi.rvNumeroColumn
        pkc2 = Me.tableRequisitiValutativi.sezNumeroColumn
        cols = New DataColumn(2) {}
        cols(0) = Me.tableNormeParagrafi_RequisitiValutativi.cvNumeroColumn
        cols(1) = Me.tableNormeParagrafi_RequisitiValutativi.rvNumeroColumn
        cols(2) = Me.tableNormeParagrafi_RequisitiValutativi.sezNumeroColumn
        fkc = New ForeignKeyConstraint("RequisitiValutativiNormeParagrafi_RequisitiValutativi", New DataColumn() {pkc, pkc1, pkc2}, cols)
        Me.tableNormeParagrafi_RequisitiValutativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' RequisitiCompilativi points to its chapter by (ccNumero, sezNumero). A chapter number on
        ' its own is not enough; the same ccNumero can appear under different sections.
        pkc = Me.tableCapitoliCompilativi.ccNumeroColumn
        pkc1 = Me.tableCapitoliCompilativi.sezNumeroColumn
        cols = New DataColumn(1) {}
        cols(0) = Me.tableRequisitiCompilativi.ccNumeroColumn
        cols(1) = Me.tableRequisitiCompilativi.sezNumeroColumn
        fkc = New ForeignKeyConstraint("CapitoliCompilativiRequisitiCompilativi", New DataColumn() {pkc, pkc1}, cols)
        Me.tableRequisitiCompilativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' The valutative twin of the block above. RequisitiValutativi points to CapitoliValutativi
        ' by (cvNumero, sezNumero), which links Sezioni through to Commi.
        pkc = Me.tableCapitoliValutativi.cvNumeroColumn
        pkc1 = Me.tableCapitoliValutativi.sezNumeroColumn
        cols = New DataColumn(1) {}
        cols(0) = Me.tableRequisitiValutativi.cvNumeroColumn
        cols(1) = Me.tableRequisitiValutativi.sezNumeroColumn
        fkc = New ForeignKeyConstraint("CapitoliValutativiRequisitiValutativi", New DataColumn() {pkc, pkc1}, cols)
        Me.tableRequisitiValutativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' RisposteMultiple sits at the bottom of the valutative chain. Its three-column key starts
        ' with comCodice, so an update to a Commi code cascades through every level down to these
        ' rows.
        pkc = Me.tableElementiMultipli.comCodiceColumn
        pkc1 = Me.tableElementiMultipli.emIdColumn
        pkc2 = Me.tableElementiMultipli.evIdColumn
        cols = New DataColumn(2) {}
        cols(0) = Me.tableRisposteMultiple.comCodiceColumn
        cols(1) = Me.tableRisposteMultiple.emIdColumn
        cols(2) = Me.tableRisposteMultiple.evIdColumn
        fkc = New ForeignKeyConstraint("ElementiMultipliRisposteMultiple", New DataColumn() {pkc, pkc1, pkc2}, cols)
        Me.tableRisposteMultiple.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' Paragrafi points to RequisitiCompilativi by three of its own four key columns. parNumero
        ' is left out because it only tells apart the paragraphs inside one requirement.
        pkc = Me.tableRequisitiCompilativi.ccNumeroColumn
        pkc1 = Me.tableRequisitiCompilativi.rcNumeroColumn
        pkc2 = Me.tableRequisitiCompilativi.sezNumeroColumn
        cols = New DataColumn(2) {}
        cols(0) = Me.tableParagrafi.ccNumeroColumn
        cols(1) = Me.tableParagrafi.rcNumeroColumn
        cols(2) = Me.tableParagrafi.sezNumeroColumn
        fkc = New ForeignKeyConstraint("RequisitiCompilativiParagrafi", New DataColumn() {pkc, pkc1, pkc2}, cols)
        Me.tableParagrafi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' AiutiCompilativi, AiutiValutativi and Esempi in the next blocks all hang off comCodice,
        ' each with the same cascade and accept rules.
        pkc = Me.tableCommi.comCodiceColumn
        cols = New DataColumn(0) {}
        cols(0) = Me.tableAiutiCompilativi.comCodiceColumn
        fkc = New ForeignKeyConstraint("CommiAiutiCompilativi", New DataColumn() {pkc}, cols)
        Me.tableAiutiCompilativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        pkc = Me.tableCommi.comCodiceColumn
        cols = New DataColumn(0) {}
        cols(0) = Me.tableAiutiValutativi.comCodiceColumn
        fkc = New ForeignKeyConstraint("CommiAiutiValutativi", New DataColumn() {pkc}, cols)
        Me.tableAiutiValutativi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        pkc = Me.tableCommi.comCodiceColumn
        cols = New DataColumn(0) {}
        cols(0) = Me.tableEsempi.comCodiceColumn
        fkc = New ForeignKeyConstraint("CommiEsempi", New DataColumn() {pkc}, cols)
        Me.tableEsempi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        ' Relations are built with createConstraints False, so adding them does not create a
        ' second set of key constraints next to those above. Each relation has the same name and
        ' the same column lists as its constraint, and it is what GetChildRows and GetParentRow
        ' use.
        Me.relationCommiEsempi = New DataRelation("CommiEsempi", New DataColumn() {Me.tableCommi.comCodiceColumn}, New DataColumn() {Me.tableEsempi.comCodiceColumn}, False)
        Me.Relations.Add(Me.relationCommiEsempi)
        Me.relationCommiAiutiValutativi = New DataRelation("CommiAiutiValutativi", New DataColumn() {Me.tableCommi.comCodiceColumn}, New DataColumn() {Me.tableAiutiValutativi.comCodiceColumn}, False)
        Me.Relations.Add(Me.relationCommiAiutiValutativi)
        Me.relationCommiAiutiCompilativi = New DataRelation("CommiAiutiCompilativi", New DataColumn() {Me.tableCommi.comCodiceColumn}, New DataColumn() {Me.tableAiutiCompilativi.comCodiceColumn}, False)
        Me.Relations.Add(Me.relationCommiAiutiCompilativi)
        ' The column order in a relation must match the parent and child pairing used by the
        ' constraint of the same name. Here it is (ccNumero, rcNumero, sezNumero) on both sides.
        Me.relationRequisitiCompilativiParagrafi = New DataRelation("RequisitiCompilativiParagrafi", New DataColumn() {Me.tableRequisitiCompilativi.ccNumeroColumn, Me.tableRequisitiCompilativi.rcNumeroColumn, Me.tableRequisitiCompilativi.sezNumeroColumn}, New DataColumn() {Me.tableParagrafi.ccNumeroColumn, Me.tableParagrafi.rcNumeroColumn, Me.tableParagrafi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationRequisitiCompilativiParagrafi)
        Me.relationElementiMultipliRisposteMultiple = New DataRelation("ElementiMultipliRisposteMultiple", New DataColumn() {Me.tableElementiMultipli.comCodiceColumn, Me.tableElementiMultipli.emIdColumn, Me.tableElementiMultipli.evIdColumn}, New DataColumn() {Me.tableRisposteMultiple.comCodiceColumn, Me.tableRisposteMultiple.emIdColumn, Me.tableRisposteMultiple.evIdColumn}, False)
        Me.Relations.Add(Me.relationElementiMultipliRisposteMultiple)
        Me.relationCapitoliValutativiRequisitiValutativi = New DataRelation("CapitoliValutativiRequisitiValutativi", New DataColumn() {Me.tableCapitoliValutativi.cvNumeroColumn, Me.tableCapitoliValutativi.sezNumeroColumn}, New DataColumn() {Me.tableRequisitiValutativi.cvNumeroColumn, Me.tableRequisitiValutativi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationCapitoliValutativiRequisitiValutativi)
        Me.relationCapitoliCompilativiRequisitiCompilativi = New DataRelation("CapitoliCompilativiRequisitiCompilativi", New DataColumn() {Me.tableCapitoliCompilativi.ccNumeroColumn, Me.tableCapitoliCompilativi.sezNumeroColumn}, New DataColumn() {Me.tableRequisitiCompilativi.ccNumeroColumn, Me.tableRequisitiCompilativi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationCapitoliCompilativiRequisitiCompilativi)
        ' Six columns on each side, in the order used by the constraint. With CaseSensitive off,
        ' text values in this key are matched without regard to letter case.
        Me.relationNormeParagrafiNormeParagrafi_RequisitiValutativi = New DataRelation("NormeParagrafiNormeParagrafi_RequisitiValutativi", New DataColumn() {Me.tableNormeParagrafi.norEnColumn, Me.tableNormeParagrafi.norIsoColumn, Me.tableNormeParagrafi.norNumeroColumn, Me.tableNormeParagrafi.norRevisioneColumn, Me.tableNormeParagrafi.norUniceiColumn, Me.tableNormeParagrafi.npParagrafoColumn}, New DataColumn() {Me.tableNormeParagrafi_RequisitiValutativi.norEnColumn, Me.tableNormeParagrafi_RequisitiValutativi.norIsoColumn, Me.tableNormeParagrafi_RequisitiValutativi.norNumeroColumn, Me.tableNormeParagrafi_RequisitiValutativi.norRevisioneColumn, Me.tableNormeParagrafi_RequisitiValutativi.norUniceiColumn, Me.tableNormeParagrafi_RequisitiValutativi.npParagrafoColumn}, False)
        Me.Relations.Add(Me.relationNormeParagrafiNormeParagrafi_RequisitiValutativi)
        Me.relationRequisitiValutativiNormeParagrafi_RequisitiValutativi = New DataRelation("RequisitiValutativiNormeParagrafi_RequisitiValutativi", New DataColumn() {Me.tableRequisitiValutativi.cvNumeroColumn, Me.tableRequisitiValutativi.rvNumeroColumn, Me.tableRequisitiValutativi.sezNumeroColumn}, New DataColumn() {Me.tableNormeParagrafi_RequisitiValutativi.cvNumeroColumn, Me.tableNormeParagrafi_RequisitiValutativi.rvNumeroColumn, Me.tableNormeParagrafi_RequisitiValutativi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationRequisitiValutativiNormeParagrafi_RequisitiValutativi)
        Me.relationNormeParagrafiNormeParagrafi_RequisitiCompilativi = New DataRelation("NormeParagrafiNormeParagrafi_RequisitiCompilativi", New DataColumn() {Me.tableNormeParagrafi.norEnColumn, Me.tableNormeParagrafi.norIsoColumn, Me.tableNormeParagrafi.norNumeroColumn, Me.tableNormeParagrafi.norRevisioneColumn, Me.tableNormeParagrafi.norUniceiColumn, Me.tableNormeParagrafi.npParagrafoColumn}, New DataColumn() {Me.tableNormeParagrafi_RequisitiCompilativi.norEnColumn, Me.tableNormeParagrafi_RequisitiCompilativi.norIsoColumn, Me.tableNormeParagrafi_RequisitiCompilativi.norNumeroColumn, Me.tableNormeParagrafi_RequisitiCompilativi.norRevisioneColumn, Me.tableNormeParagrafi_RequisitiCompilativi.norUniceiColumn, Me.tableNormeParagrafi_RequisitiCompilativi.npParagrafoColumn}, False)
        Me.Relations.Add(Me.relationNormeParagrafiNormeParagrafi_RequisitiCompilativi)
        Me.relationRequisitiCompilativiNormeParagrafi_RequisitiCompilativi = New DataRelation("RequisitiCompilativiNormeParagrafi_RequisitiCompilativi", New DataColumn() {Me.tableRequisitiCompilativi.ccNumeroColumn, Me.tableRequisitiCompilativi.rcNumeroColumn, Me.tableRequisitiCompilativi.sezNumeroColumn}, New DataColumn() {Me.tableNormeParagrafi_RequisitiCompilativi.ccNumeroColumn, Me.tableNormeParagrafi_RequisitiCompilativi.rcNumeroColumn, Me.tableNormeParagrafi_RequisitiCompilativi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationRequisitiCompilativiNormeParagrafi_RequisitiCompilativi)
        ' This relation starts the Norme chain. From a Norme row, GetChildRows on it gives
        ' NormeParagrafi rows, and each of those leads on to both junction tables.
        Me.relationNormeNormeParagrafi = New DataRelation("NormeNormeParagrafi", New DataColumn() {Me.tableNorme.norEnColumn, Me.tableNorme.norIsoColumn, Me.tableNorme.norNumeroColumn, Me.tableNorme.norRevisioneColumn, Me.tableNorme.norUniceiColumn}, New DataColumn() {Me.tableNormeParagrafi.norEnColumn, Me.tableNormeParagrafi.norIsoColumn, Me.tableNormeParagrafi.norNumeroColumn, Me.tableNormeParagrafi.norRevisioneColumn, Me.tableNormeParagrafi.norUniceiColumn}, False)
        Me.Relations.Add(Me.relationNormeNormeParagrafi)
        Me.relationCommiElementiValutativi = New DataRelation("CommiElementiValutativi", New DataColumn() {Me.tableCommi.comCodiceColumn}, New DataColumn() {Me.tableElementiValutativi.comCodiceColumn}, False)
        Me.Relations.Add(Me.relationCommiElementiValutativi)
        Me.relationElementiValutativiElementiMultipli = New DataRelation("ElementiValutativiElementiMultipli", New DataColumn() {Me.tableElementiValutativi.comCodiceColumn, Me.tableElementiValutativi.evIdColumn}, New DataColumn() {Me.tableElementiMultipli.comCodiceColumn, Me.tableElementiMultipli.evIdColumn}, False)
        Me.Relations.Add(Me.relationElementiValutativiElementiMultipli)
        Me.relationParagrafiElementiCompilativi = New DataRelation("ParagrafiElementiCompilativi", New DataColumn() {Me.tableParagrafi.ccNumeroColumn, Me.tableParagrafi.parNumeroColumn, Me.tableParagrafi.rcNumeroColumn, Me.tableParagrafi.sezNumeroColumn}, New DataColumn() {Me.tableElementiCompilativi.ccNumeroColumn, Me.tableElementiCompilativi.parNumeroColumn, Me.tableElementiCompilativi.rcNumeroColumn, Me.tableElementiCompilativi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationParagrafiElementiCompilativi)
        ' This relation is what joins Commi to the valutative chain when moving between rows.
        ' Commi's parent RequisitiValutativi row is found by the three shared columns.
        Me.relationRequisitiValutativiCommi = New DataRelation("RequisitiValutativiCommi", New DataColumn() {Me.tableRequisitiValutativi.cvNumeroColumn, Me.tableRequisitiValutativi.rvNumeroColumn, Me.tableRequisitiValutativi.sezNumeroColumn}, New DataColumn() {Me.tableCommi.cvNumeroColumn, Me.tableCommi.rvNumeroColumn, Me.tableCommi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationRequisitiValutativiCommi)
        Me.relationSezioniCapitoliValutativi = New DataRelation("SezioniCapitoliValutativi", New DataColumn() {Me.tableSezioni.sezNumeroColumn}, New DataColumn() {Me.tableCapitoliValutativi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationSezioniCapitoliValutativi)
        Me.relationSezioniCapitoliCompilativi = New DataRelation("SezioniCapitoliCompilativi", New DataColumn() {Me.tableSezioni.sezNumeroColumn}, New DataColumn() {Me.tableCapitoliCompilativi.sezNumeroColumn}, False)
        Me.Relations.Add(Me.relationSezioniCapitoliCompilativi)
        ' This is the last relation added; Relations now holds one relation for each constraint
        ' built above, under the same name.
        Me.relationCommiAllegati = New DataRelation("CommiAllegati", New DataColumn() {Me.tableCommi.comCodiceColumn}, New DataColumn() {Me.tableAllegati.comCodiceColumn}, False)
        Me.Relations.Add(Me.relationCommiAllegati)
    End Sub
End Class
