-- Contenuto del modulo valutativo di prova, in chiaro. CreaDirMod codifica i testi dopo l'inserimento.
-- Sezioni: sezTipo 'C' = compilativa (SEC), altro = valutativa (SEV).
INSERT INTO Sezioni(sezNumero, sezOrdine, sezStampabile, sezTipo, sezTitolo, sezDescrizione) VALUES
('0', 10, 1, 'C', 'Dati generali', 'Dati che identificano la macchina.'),
('1', 20, 1, 'V', 'Requisiti di sicurezza', 'Requisiti da verificare sulla macchina.');

INSERT INTO CapitoliCompilativi(ccNumero, sezNumero, ccOrdine, ccStampabile, ccTitolo, ccDescrizione) VALUES
('0.1', '0', 10, 1, 'Identificazione', 'Dati di identificazione della macchina.');

INSERT INTO RequisitiCompilativi(ccNumero, rcNumero, sezNumero, rcOrdine, rcTitolo, rcDescrizione, rcTesto) VALUES
('0.1', '0.1.1', '0', 10, 'Dati della macchina', 'Chi l''ha costruita e come si chiama.', 'Indicare i dati della macchina.');

INSERT INTO Paragrafi(ccNumero, parNumero, rcNumero, sezNumero, parOrdine, parTitolo, parDescrizione, parTesto, parAiuto, parEsempio) VALUES
('0.1', '1', '0.1.1', '0', 10, 'Costruttore', 'Dati del costruttore.', 'Nome e indirizzo del costruttore.', 'Scrivere la ragione sociale.', 'Officine Rossi, Milano'),
('0.1', '2', '0.1.1', '0', 20, 'Impianto', 'Dati dell''impianto.', 'Nome e anno della macchina.', 'Usare il nome della targa.', 'Pressa P10, 2020');

INSERT INTO ElementiCompilativi(ecCodice, ccNumero, parNumero, rcNumero, sezNumero, ecOrdine, ecDimensione, ecTipo, ecEtichetta, ecDescrizione, ecAiuto, ecEsempio) VALUES
('Costruttore', '0.1', '1', '0.1.1', '0', 10, 255, 'T', 'Costruttore', 'Nome del costruttore', 'Come sulla targa.', 'Officine Rossi'),
('DenImpianto', '0.1', '2', '0.1.1', '0', 10, 255, 'T', 'Denominazione', 'Nome dell''impianto', 'Come sulla targa.', 'Pressa P10'),
('AnnoCostruzione', '0.1', '2', '0.1.1', '0', 20, 4, 'T', 'Anno', 'Anno di costruzione', 'Quattro cifre.', '2020');

INSERT INTO CapitoliValutativi(cvNumero, sezNumero, cvOrdine, cvStampabile, cvTitolo, cvDescrizione) VALUES
('1.1', '1', 10, 1, 'Requisiti generali', 'Istruzioni e marcatura.'),
('1.2', '1', 20, 1, 'Protezioni', 'Ripari delle parti mobili.');

INSERT INTO RequisitiValutativi(cvNumero, rvNumero, sezNumero, rvOrdine, rvTitolo, rvDescrizione, rvTesto) VALUES
('1.1', '1.1.1', '1', 10, 'Istruzioni', 'Manuale d''uso.', 'La macchina ha le sue istruzioni.'),
('1.1', '1.1.2', '1', 20, 'Marcatura', 'Targa della macchina.', 'La macchina porta una targa leggibile.'),
('1.2', '1.2.1', '1', 10, 'Ripari', 'Ripari fissi e mobili.', 'Le parti mobili sono protette.');

-- comTipo: 'V' valutativo, 'N' senza analisi e fascicolo, 'I' con analisi e fascicolo ma senza esito.
INSERT INTO Commi(comCodice, sezNumero, cvNumero, rvNumero, comNumero, comOrdine, comVersione, comSottoVersione, comTipo, comTitolo, comDescrizione, comTesto) VALUES
('RV111_1', '1', '1.1', '1.1.1', 1, 10, 1, 0, 'V', 'Manuale', 'Il manuale c''è.', 'La macchina ha un manuale d''uso in italiano.'),
('RV111_2', '1', '1.1', '1.1.1', 2, 20, 1, 0, 'N', 'Nota', 'Dove tenere il manuale.', 'Il manuale si tiene vicino alla macchina.'),
('RV112_1', '1', '1.1', '1.1.2', 1, 10, 1, 0, 'I', 'Targa', 'Dati di targa.', 'La targa riporta costruttore e anno.'),
('RV121_1', '1', '1.2', '1.2.1', 1, 10, 1, 0, 'V', 'Ripari', 'Le parti mobili sono protette.', 'Le parti mobili pericolose hanno un riparo.');

-- Valutazione assistita: evTipo 'S' domanda si/no, altro domanda a risposte multiple; evOrdine 10 = prima domanda.
-- evRisultato 1 conforme, 2 non conforme, 3 non applicabile; evDestinazione = evId seguente (0 = fine).
INSERT INTO ElementiValutativi(evId, comCodice, evOrdine, evTipo, evTitolo, evDescrizione, evTesto, evRisultatoSi, evRisultatoNo, evDestinazioneSi, evDestinazioneNo, evCommentoSi, evCommentoNo) VALUES
(1, 'RV111_1', 10, 'S', 'Manuale', 'Presenza', 'Il manuale d''uso c''è?', 1, 2, 2, 0, 'Il manuale c''è.', 'Il manuale manca.'),
(2, 'RV111_1', 20, 'M', 'Contenuto', 'Contenuto', 'Che cosa contiene il manuale?', 1, 2, 0, 0, 'Il manuale è completo.', 'Il manuale è incompleto.'),
(3, 'RV121_1', 10, 'S', 'Ripari', 'Ripari', 'Le parti mobili hanno un riparo?', 1, 2, 0, 0, 'I ripari ci sono.', 'Mancano dei ripari.');

-- emRisultati: combinazioni accettate di rmId, separate da spazi.
INSERT INTO ElementiMultipli(emId, comCodice, evId, emOrdine, emTitolo, emDescrizione, emRisultati) VALUES
(1, 'RV111_1', 2, 10, 'Istruzioni', 'Quali istruzioni ci sono?', '1,2 1,2,3'),
(2, 'RV111_1', 2, 20, 'Lingua', 'In che lingua è scritto?', '4');

INSERT INTO RisposteMultiple(rmId, comCodice, evId, emId, rmOrdine, rmTitolo, rmDescrizione) VALUES
(1, 'RV111_1', 2, 1, 10, 'Uso', 'Istruzioni per l''uso'),
(2, 'RV111_1', 2, 1, 20, 'Manutenzione', 'Istruzioni per la manutenzione'),
(3, 'RV111_1', 2, 1, 30, 'Smaltimento', 'Istruzioni per lo smaltimento'),
(4, 'RV111_1', 2, 2, 10, 'Italiano', 'Scritto in italiano'),
(5, 'RV111_1', 2, 2, 20, 'Solo inglese', 'Scritto solo in inglese');

INSERT INTO AiutiCompilativi(comCodice, acTipo, acTitolo, acDescrizioneA, acDescrizioneB, acDescrizioneC) VALUES
('RV111_1', 'T', 'Come compilare', 'Indicare il manuale.', 'Indicare le misure.', 'Aggiungere un commento.');

INSERT INTO AiutiValutativi(comCodice, avTipo, avTitolo, avDescrizioneA, avDescrizioneB, avDescrizioneC) VALUES
('RV111_1', 'T', 'Come valutare', 'Conforme se il manuale c''è.', 'Non conforme se manca.', 'Non applicabile se non serve.');

INSERT INTO Esempi(esId, comCodice, esOrdine, esTipo, esTitolo, esDescrizioneA, esDescrizioneB, esDescrizioneC) VALUES
(1, 'RV111_1', 10, 'T', 'Manuale presente', 'Il manuale è allegato.', 'Copia nel quadro elettrico.', 'Nessuna osservazione.');

INSERT INTO Allegati(alId, comCodice, alOrdine, alNumero, alDenominazione, alIdentificativo, alCollocazione, alContenuto) VALUES
(1, 'RV111_1', 10, '1', 'Manuale d''uso', 'MAN-01', 'Ufficio tecnico', 'Uso e manutenzione'),
(2, 'RV121_1', 10, '1', 'Disegno dei ripari', 'DIS-01', 'Archivio disegni', 'Pianta dei ripari');

-- norTipoNorma: 'U' direttiva, 'L' disposizione di legge, altro norma tecnica.
INSERT INTO Norme(norUnicei, norEn, norIso, norNumero, norRevisione, norTipoNorma, norTitolo, norDescrizione, norCorrispondenza, norAnno, norOrdinamentoUno, norOrdinamentoDue, norOrdinamentoTre) VALUES
('', '', '', '2006/42/CE', '', 'U', 'Direttiva macchine', 'Direttiva europea sulle macchine.', '', '2006', '1', '1', '1'),
('', '', '', 'D.Lgs. 81/2008', '', 'L', 'Sicurezza sul lavoro', 'Legge italiana sulla sicurezza nei luoghi di lavoro.', '', '2008', '2', '2', '2'),
('UNI', 'EN', 'ISO', '12100', '2010', 'Armonizzata', 'Principi di sicurezza', 'Principi generali di progettazione sicura.', 'ISO 12100', '2010', '3', '3', '3');

-- npParagrafo '0' = la norma intera.
INSERT INTO NormeParagrafi(norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo, npScopo) VALUES
('', '', '', '2006/42/CE', '', '0', 'Requisiti essenziali delle macchine.'),
('', '', '', 'D.Lgs. 81/2008', '', '0', 'Obblighi del datore di lavoro.'),
('UNI', 'EN', 'ISO', '12100', '2010', '0', 'Valutazione e riduzione del rischio.'),
('UNI', 'EN', 'ISO', '12100', '2010', '6', 'Misure di protezione.');

INSERT INTO NormeParagrafi_RequisitiCompilativi(sezNumero, ccNumero, rcNumero, norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo) VALUES
('0', '0.1', '0.1.1', '', '', '', '2006/42/CE', '', '0');

INSERT INTO NormeParagrafi_RequisitiValutativi(sezNumero, cvNumero, rvNumero, norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo) VALUES
('1', '1.1', '1.1.1', '', '', '', '2006/42/CE', '', '0'),
('1', '1.1', '1.1.2', '', '', '', 'D.Lgs. 81/2008', '', '0'),
('1', '1.2', '1.2.1', 'UNI', 'EN', 'ISO', '12100', '2010', '0'),
('1', '1.2', '1.2.1', 'UNI', 'EN', 'ISO', '12100', '2010', '6');

INSERT INTO DatiModulo(dmData, dmLingua, dmNote, dmSchema, dmSoftware, dmTipo, dmVersione, dmSottoversione) VALUES
('15/12/2026', 'IT', 'Modulo di prova', 1, 'PMN', 'MODULO', 2, 0);

-- PAR_SILPL: commi che mostrano il pulsante SIL/PL.
-- Schemi VP* dell'importazione dalla versione precedente: righe separate da '~' e colonne da '|',
-- che diventano CR LF e TAB.
INSERT INTO Variabili(varVariabile, varValore) SELECT column1, replace(replace(column2, '|', char(9)), '~', char(13, 10)) FROM (VALUES
('PAR_SILPL', 'RV111_1,RV121_1'),
('VPFTAR_ElementiCompilativi', 'od110-01|costruttore|Costruttore~od110-01|impianto|DenImpianto'),
('VPFT_CommiValutazione', 'df11030-01|RV111_1'),
('VPFT_Allegati', 'al11030-01|RV111_1|2'),
('VPAR_CommentiCommi', 'rs11300-010|RV111|2'),
('VPAR_ElementiMultipli', 'rs11300-010|mel01|RV111_1|2|1|1~rs11300-010|mel01|RV111_1|2|2|2'),
('VPAR_ElementiValutativi', 'rs11300-010|val01|RV111_1|1'),
('VPAR_NoteBranotix', 'nv11030|RV111|1'),
('VPAR_RisposteMultiple', 'RV111_1|2|1|0|1|1|1~RV111_1|2|1|0|2|2|2~RV111_1|2|2|0|1|1|4'));
