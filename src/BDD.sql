-- Structure of the program's database, in the SQLite dialect: the tables, the saved queries
-- (views) and the seed rows that the jobs need. The installer stand-in (stubs/installer.sh) makes
-- the template database from this file; the tests make theirs from it too.
-- Column order matters: grids bound to these tables read their columns by position.

-- ============================== Companies, fiscal years, declarations, balances ==============
-- Yes/No flags that code inserts without a value are "NOT NULL ON CONFLICT REPLACE DEFAULT 0":
-- an explicit NULL from the command builder's INSERT becomes False, as a Jet Yes/No field would.
-- (Not on _005_BALANCES: frmImportBalances clones it with FillSchema, which would turn NOT NULL
-- into AllowDBNull = False and make every imported row fail in Rows.Add.)
-- Text-keyed tables are WITHOUT ROWID, so that a query with no ORDER BY (the code filters with LIKE,
-- which uses no index) returns rows in key order, as the code expects: frmPrincipal.DossiersEtExercices.vb takes the
-- last fiscal year returned as the current one, frmDeclare.vb numbers the next filing from the last
-- DECL_ID returned.

-- Read by frmPrincipal.OuvertureDossier.vb OpenFile (company picker, 17 columns by position, 12 = image),
-- frmPrincipal.DossiersEtExercices.vb, frmLiasse.vb (XML header), frmDupliquer.vb, frmElaborationEF.Chargement.vb / .EditionEtPreferences.vb
-- (preferences, updated through the command builder).
CREATE TABLE _001_SOCIETES (
    STE_ID                  TEXT NOT NULL PRIMARY KEY,
    STE_RAISON              TEXT,
    STE_ACTIVITE            TEXT,
    STE_AD_VILLE            TEXT,
    STE_AD_RUE              TEXT,
    STE_AD_NUM              TEXT,
    STE_AD_CP               TEXT,
    STE_MAT_MATRICULE       TEXT,
    STE_MAT_CLEF            TEXT,
    STE_MAT_TVA             TEXT,
    STE_MAT_CATEG           TEXT,
    STE_MAT_ETAB            TEXT,
    STE_LOGO                IMAGE,
    STE_DECIMAUX            TEXT,
    STE_NOTE_N_1_MASQUEE    BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    STE_NOTE_ECART_MASQUE   BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    STE_TYPE_ETATS          TEXT
) WITHOUT ROWID;

-- Read by frmPrincipal.DossiersEtExercices.vb (fiscal-year menu), frmLiasse.vb (EXE_DEBUT / EXE_FIN dates),
-- frmDupliquer.vb (source year combo).
CREATE TABLE _002_EXERCICES (
    EXE_DOSSIER             TEXT NOT NULL,
    EXE_EXERCICE            TEXT NOT NULL,
    EXE_DEBUT               DATETIME,
    EXE_FIN                 DATETIME,
    PRIMARY KEY (EXE_DOSSIER, EXE_EXERCICE)
) WITHOUT ROWID;

-- Read by frmDeclare.vb and frmListeChoix.vb (grids, 13 columns by position), frmImportBalances.vb
-- and frmDupliquer.vb (set the "imported" flags through the command builder), frmLiasse.vb,
-- frmElaborationEF.DuplicationEtListes.vb, frmDupliquer.vb (type / nature of the filing).
CREATE TABLE _003_DECLARATIONS (
    DECL_DOSSIER                TEXT NOT NULL,
    DECL_EXERCICE               TEXT NOT NULL,
    DECL_ID                     TEXT NOT NULL,
    DECL_TYPE_ACTE              TEXT,
    DECL_NATURE_ACTE            TEXT,
    DECL_BALANCE_N_IMPORTEE     BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DECL_BALANCE_N_1_IMPORTEE   BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DECL_BALANCE_N_AFFECTEE     BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DECL_BALANCE_N_1_AFFECTEE   BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DECL_BALANCE_N_1_VIDE       BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DECL_BALANCE_N_2_VIDE       BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DECL_BALANCE_N_2_IMPORTEE   BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DECL_BALANCE_N_2_AFFECTEE   BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    PRIMARY KEY (DECL_DOSSIER, DECL_EXERCICE, DECL_ID)
) WITHOUT ROWID;

-- Read by frmImportBalances.vb (FillSchema clone + INSERT without BAL_ID), frmDupliquer.vb
-- (copy through the command builder), frmParamétrage.vb (rule application; flags updated through
-- the command builder), frmBalancesComparees.vb (N / N_1 / N_2 comparison query).
CREATE TABLE _005_BALANCES (
    BAL_DOSSIER             TEXT,
    BAL_EXERCICE            TEXT,
    BAL_DECLAR_ID           TEXT,
    BAL_N_OU_N_1            TEXT,
    BAL_COMPTE_ID           TEXT,
    BAL_COMPTE_LIBELLE      TEXT,
    BAL_SOLDE_DEBIT         DOUBLE,
    BAL_SOLDE_CREDIT        DOUBLE,
    BAL_DEB_AFFECTE         BOOLEAN DEFAULT 0,
    BAL_CRD_AFFECTE         BOOLEAN DEFAULT 0,
    BAL_ID                  INTEGER PRIMARY KEY AUTOINCREMENT
);

-- The import (InsertDataFromDataTable_Exclure_Colonne_AutoIncrementee) inserts explicit NULLs in the
-- two flags; a Jet Yes/No field would hold False. This turns them to 0 after the insert.
CREATE TRIGGER _005_BALANCES_DRAPEAUX_NON_NULS AFTER INSERT ON _005_BALANCES
WHEN NEW.BAL_DEB_AFFECTE IS NULL OR NEW.BAL_CRD_AFFECTE IS NULL
BEGIN
    UPDATE _005_BALANCES
       SET BAL_DEB_AFFECTE = IFNULL(BAL_DEB_AFFECTE, 0),
           BAL_CRD_AFFECTE = IFNULL(BAL_CRD_AFFECTE, 0)
     WHERE BAL_ID = NEW.BAL_ID;
END;

-- Written by frmParamétrage.vb APPLIQUER_REGLE_SELECTIONNEE (command builder inserts, deletes by
-- initiales); read by frmDétailsDuMontant.vb (13 columns, 0 = BAL_DOSSIER ... 12 = BAL_PARAMETRAGE_ID).
CREATE TABLE _006_BALANCES_AFFECTEES (
    BAL_DOSSIER             TEXT,
    BAL_EXERCICE            TEXT,
    BAL_DECLAR_ID           TEXT,
    BAL_N_OU_N_1            TEXT,
    BAL_LIASSE_DETAILS      TEXT,
    BAL_LIASSE_LIBELLE      TEXT,
    BAL_LIASSE_COLONNE      TEXT,
    BAL_COMPTE_ID           TEXT,
    BAL_COMPTE_LIBELLE      TEXT,
    BAL_SOLDE_DEBIT         DOUBLE,
    BAL_SOLDE_CREDIT        DOUBLE,
    BAL_LIASSE_MONTANT      DOUBLE,
    BAL_PARAMETRAGE_ID      TEXT,
    BAL_ID                  INTEGER PRIMARY KEY AUTOINCREMENT
);

-- Rule types (P000, C000, a dossier code); named in frmParamétrage.vb (TABLE_PARAM_ENTETES) but
-- never queried by the code.
CREATE TABLE _000_PARAMETRAGES_ID (
    PAR_ID                  TEXT NOT NULL PRIMARY KEY,
    PAR_LIBELLE             TEXT
) WITHOUT ROWID;

-- Read and written by frmParamétrage.vb (rule grid, add / modify by PAR_INDEX / delete by
-- PAR_ID + PAR_DET_INITIALE through the command builder, APPLIQUER_REGLE_SELECTIONNEE).
CREATE TABLE _000_PARAMETRAGES_DETAILS (
    PAR_INDEX               INTEGER PRIMARY KEY AUTOINCREMENT,
    PAR_ID                  TEXT,
    PAR_DET_INITIALE        TEXT,
    PAR_DET_TYPE            TEXT,
    PAR_DET_SENS_CALCUL     TEXT,
    PAR_DET_LIASSE_F60      TEXT,
    PAR_DET_LIASSE_COLONNE  TEXT,
    PAR_DET_LIASSE_LIBELLE  TEXT
);

-- Read and written by MiseAJourBDD.vb SUIVI_VERSIONS_MAJ_BDD (called from frmPrincipal.OuvertureDossier.vb OpenFile).
CREATE TABLE _VERSIONS (
    VER_VERSION             TEXT NOT NULL PRIMARY KEY,
    VER_DATE                DATETIME
) WITHOUT ROWID;

-- ============================== Tax forms ==============================================

-- Catalogue of form lines per cahier; read by frmLiasse (builds lines, XML via the view), frmImportExcel (REINITIALISER), frmListeChoix (PARAMETRAGE, positions 0-26), frmParamétrage, frmPrincipal.MenusTraitements (dead helpers).
CREATE TABLE _000_LIASSE_ENREGISTREMENTS (
    OBJ_CAHIER                      TEXT NOT NULL,   -- 0  "Cahier"      (always 'C2016' in the code)
    OBJ_LIASSE                      TEXT NOT NULL,   -- 1  "Liasse"      F6001 F6002 F6003 F6004-AUT F6004-REF F6005
    OBJ_CODE_ENREGISTREMENT         TEXT NOT NULL,   -- 2  "Code Liasse" line code, e.g. F60050002
    OBJ_DESCRIPTION                 TEXT,            -- 3  "Description" label copied to DET_LIBELLE_ENREGISTREMENT
    OBJ_CODE_ENREGISTREMENT_BRUT_N  TEXT,            -- 4  "Brut N"      XML element name (F6001 only)
    OBJ_CODE_ENREGISTREMENT_AMORT_N TEXT,            -- 5  "Amort N"     XML element name (F6001 only)
    OBJ_CODE_ENREGISTREMENT_NET_N   TEXT,            -- 6  "Net N"       XML element name (all forms)
    OBJ_CODE_ENREGISTREMENT_NET_N_1 TEXT,            -- 7  "Net N-1"     XML element name (all forms)
    OBJ_NIVEAU                      TEXT,            -- 8  "Niveau"      '0'..'8', copied to DET_NIVEAU
    OBJ_TYPE                        TEXT,            -- 9  "Type"        (name guessed; never read by name)
    OBJ_AFFECTABLE                  BOOLEAN,         -- 10 "Affectable"  filtered "= True"
    OBJ_CALCULABLE                  BOOLEAN,         -- 11
    OBJ_ORDRE                       INTEGER,         -- 12
    OBJ_NB_MEMBRES                  INTEGER,         -- 13
    OBJ_MEMBRE_01                   TEXT,            -- 14
    OBJ_MEMBRE_02                   TEXT,            -- 15
    OBJ_MEMBRE_03                   TEXT,            -- 16
    OBJ_MEMBRE_04                   TEXT,            -- 17
    OBJ_MEMBRE_05                   TEXT,            -- 18
    OBJ_MEMBRE_06                   TEXT,            -- 19
    OBJ_MEMBRE_07                   TEXT,            -- 20
    OBJ_MEMBRE_08                   TEXT,            -- 21
    OBJ_MEMBRE_09                   TEXT,            -- 22
    OBJ_MEMBRE_10                   TEXT,            -- 23
    OBJ_MEMBRE_11                   TEXT,            -- 24
    OBJ_MEMBRE_12                   TEXT,            -- 25
    OBJ_NOTE                        TEXT,            -- 26
    PRIMARY KEY (OBJ_CAHIER, OBJ_LIASSE, OBJ_CODE_ENREGISTREMENT)
);

-- Amounts of each declaration's form lines; read by frmLiasse (grid, positions 0-20; audit; rebuild), frmImportExcel, frmDupliquer, frmPrincipal (connection test), frmPrincipal.MenusTraitements (dead helper), and the view below.
CREATE TABLE _004_DETAILS_LIASSES (
    DET_DOSSIER                TEXT NOT NULL,   -- 0  "Dossier"        (hidden)
    DET_EXERCICE               TEXT NOT NULL,   -- 1  "Exercice"       (hidden)
    DET_DECLAR_ID              TEXT NOT NULL,   -- 2  "Déclaration ID" (hidden)
    DET_LIASSE                 TEXT NOT NULL,   -- 3  "Liasse"         (hidden)
    DET_CODE_ENREGISTREMENT    TEXT NOT NULL,   -- 4  "Code"
    DET_LIBELLE_ENREGISTREMENT TEXT,            -- 5  "Libellé"
    DET_BRUT_N                 DOUBLE,          -- 6  "Brut (N)"   (shown for F6001 only)
    DET_AMORT_N                DOUBLE,          -- 7  "Amort. (N)" (shown for F6001 only)
    DET_NET_N                  DOUBLE,          -- 8  "Net (N)"
    DET_NET_N_1                DOUBLE,          -- 9  "Net (N-1)"
    DET_NIVEAU                 TEXT,            -- 10 "Niveau"
    DET_CAHIER                 TEXT,            -- 11 "Cahier"
    DET_SENS_N                 TEXT,            -- 12 "Sens N"     'VIDE' / 'B' / 'P'
    DET_SENS_N_1               TEXT,            -- 13 "Sens N-1"
    DET_BRUT_N_1               DOUBLE,          -- 14 "Brut (N-1)"
    DET_AMORT_N_1              DOUBLE,          -- 15 "Amort. (N-1)"
    DET_BRUT_N_2               DOUBLE,          -- 16 "Brut (N-2)"
    DET_AMORT_N_2              DOUBLE,          -- 17 "Amort. (N-2)"
    DET_NET_N_2                DOUBLE,          -- 18 "Net (N-2)"
    DET_SENS_N_2               TEXT,            -- 19 "Sens N-2"
    DET_NOTE                   TEXT,            -- 20 "Det Note"   (name guessed; never read by name)
    PRIMARY KEY (DET_DOSSIER, DET_EXERCICE, DET_DECLAR_ID, DET_LIASSE, DET_CODE_ENREGISTREMENT)
);

-- ============================== Financial statements ===================================

-- Read by frmElaborationEF (REMPLIR_LIBELLE_NOTE: title of a note by NOTE_ID) and frmEnregistrerModèle (delete by NOTE_MOD_ID); _996 view.
CREATE TABLE _000_ID_NOTES (
    NOTE_ID      TEXT NOT NULL PRIMARY KEY,
    NOTE_TITRE   TEXT,
    NOTE_MOD_ID  TEXT
);

-- Read/written by frmElaborationEF (IC_* procedures, DUPLIQUER_REFERENTIEL_BASES_DE_DOSSIER), frmEnregistrerModèle (through it); _993 view.
CREATE TABLE _007_INFOS_COMPLEM (
    IC_STE_ID                 TEXT NOT NULL PRIMARY KEY,
    IC_STE_CAPITAL            DOUBLE,
    IC_STE_REGIME             TEXT,
    IC_STE_EFFECTIF_MOYEN     TEXT,
    IC_STE_CREE_LE            TEXT,
    IC_STE_ACTIVITE_LE        TEXT,
    IC_STE_DESCRIPTION_TEXTE  TEXT,
    IC_STE_REFERENTIEL_TEXTE  TEXT,
    IC_STE_BASES_MESURES      TEXT,
    IC_STE_IMG1_IMG           BLOB,
    IC_STE_IMG1_LEGEND        TEXT,
    IC_STE_IMG1_SUPPRIMER     BOOLEAN,
    IC_STE_IMG2_IMG           BLOB,
    IC_STE_IMG2_LEGEND        TEXT,
    IC_STE_IMG2_SUPPRIMER     BOOLEAN
);

-- Read/written by frmElaborationEF (grid dtgvListePrincipes, principle editor, PROCHAIN_NUM_PRINCIPE, DUPLIQUER_PRINCIPES_A_PARTIR_DE_DOSSIER, sleep/delete menus); _994 view.
CREATE TABLE _007_NOTES_PRINCIP (
    NOTE_PRIN_STE            TEXT NOT NULL,
    NOTE_PRIN_EXE            TEXT NOT NULL,
    NOTE_PRIN_DEC            TEXT NOT NULL,
    NOTE_PRIN_ID             TEXT NOT NULL,
    NOTE_PRIN_NUMEROT        TEXT,
    NOTE_PRIN_TITRE          TEXT,
    NOTE_PRIN_TEXTE          TEXT,
    NOTE_PRIN_NIVEAU         TEXT,
    NOTE_PRIN_IMG            BLOB,
    NOTE_PRIN_IMG_LEGEND     TEXT,
    NOTE_PRIN_IMG_SUPPRIMER  BOOLEAN,
    NOTE_PRIN_SOMMEIL        BOOLEAN,
    PRIMARY KEY (NOTE_PRIN_STE, NOTE_PRIN_EXE, NOTE_PRIN_DEC, NOTE_PRIN_ID)
);

-- Read/written by frmElaborationEF (grid dtgvNotes, note editor, DUPLIQUER_NOTES_007_DECLAR_NOTES_DE_D000), frmSourceProposition and frmEnregistrerModèle (through it); _996 view.
CREATE TABLE _007_DECLAR_NOTES (
    DEC_NOTE_STE_ID          TEXT NOT NULL,
    DEC_NOTE_EXERC           TEXT NOT NULL,
    DEC_NOTE_DECL            TEXT NOT NULL,
    DEC_NOTE_NOTE_ID         TEXT NOT NULL,
    DEC_NOTE_TXT_BEFORE      TEXT,
    DEC_NOTE_TXT_AFTER       TEXT,
    DEC_NOTE_IMG1_AFTER      BLOB,
    DEC_NOTE_IMG1_LEGEND     TEXT,
    DEC_NOTE_IMG1_SUPPRIMER  BOOLEAN,
    DEC_NOTE_IMG2_AFTER      BLOB,
    DEC_NOTE_IMG2_LEGEND     TEXT,
    DEC_NOTE_IMG2_SUPPRIMER  BOOLEAN,
    PRIMARY KEY (DEC_NOTE_STE_ID, DEC_NOTE_EXERC, DEC_NOTE_DECL, DEC_NOTE_NOTE_ID)
);

-- Read/written by frmEnregistrerModèle (grid dtgvListeChoix, add/modify), frmSourceProposition (combo cmbModèle), frmElaborationEF (NOMBRE_ENREGISTREMENTS).
CREATE TABLE _007_MODELES (
    MODELES_ID               TEXT NOT NULL PRIMARY KEY,
    MODELES_LIBELLE          TEXT,
    MODELES_NON_SUPPRIMABLE  BOOLEAN,
    MODELES_NON_MODIFIABLE   BOOLEAN
);

-- ============================== Saved queries ==========================================

-- Saved query: details joined to their catalogue line; read by frmLiasse.btnGénérer (XML) and frmEtat (reports F6001/F6002).
CREATE VIEW _004_TOUS_LES_CHAMPS AS
SELECT
    D.DET_DOSSIER, D.DET_EXERCICE, D.DET_DECLAR_ID, D.DET_LIASSE, D.DET_CODE_ENREGISTREMENT,
    D.DET_LIBELLE_ENREGISTREMENT, D.DET_BRUT_N, D.DET_AMORT_N, D.DET_NET_N, D.DET_NET_N_1,
    D.DET_NIVEAU, D.DET_CAHIER, D.DET_SENS_N, D.DET_SENS_N_1, D.DET_BRUT_N_1, D.DET_AMORT_N_1,
    D.DET_BRUT_N_2, D.DET_AMORT_N_2, D.DET_NET_N_2, D.DET_SENS_N_2, D.DET_NOTE,
    O.OBJ_CAHIER, O.OBJ_LIASSE, O.OBJ_CODE_ENREGISTREMENT, O.OBJ_DESCRIPTION,
    O.OBJ_CODE_ENREGISTREMENT_BRUT_N, O.OBJ_CODE_ENREGISTREMENT_AMORT_N,
    O.OBJ_CODE_ENREGISTREMENT_NET_N, O.OBJ_CODE_ENREGISTREMENT_NET_N_1,
    O.OBJ_NIVEAU, O.OBJ_TYPE, O.OBJ_AFFECTABLE, O.OBJ_CALCULABLE, O.OBJ_ORDRE, O.OBJ_NB_MEMBRES,
    O.OBJ_MEMBRE_01, O.OBJ_MEMBRE_02, O.OBJ_MEMBRE_03, O.OBJ_MEMBRE_04, O.OBJ_MEMBRE_05, O.OBJ_MEMBRE_06,
    O.OBJ_MEMBRE_07, O.OBJ_MEMBRE_08, O.OBJ_MEMBRE_09, O.OBJ_MEMBRE_10, O.OBJ_MEMBRE_11, O.OBJ_MEMBRE_12,
    O.OBJ_NOTE
FROM _004_DETAILS_LIASSES AS D
INNER JOIN _000_LIASSE_ENREGISTREMENTS AS O
    ON  O.OBJ_CAHIER = D.DET_CAHIER
    AND O.OBJ_LIASSE = D.DET_LIASSE
    AND O.OBJ_CODE_ENREGISTREMENT = D.DET_CODE_ENREGISTREMENT;

-- Read by frmEtatFin (main report data): one row per declaration with its company and the company's supplementary details.
CREATE VIEW _993_DEC_COMPLET AS
SELECT D.*, S.*, IC.*
FROM _003_DECLARATIONS AS D
     LEFT JOIN _001_SOCIETES AS S ON S.STE_ID = D.DECL_DOSSIER
     LEFT JOIN _007_INFOS_COMPLEM AS IC ON IC.IC_STE_ID = D.DECL_DOSSIER;

-- Read by frmEtatFin (subreport 2, notes presented = accounting principles), ordered there by NOTE_PRIN_ID; principles put to sleep are left out.
CREATE VIEW _994_NOTES_DESCR AS
SELECT D.DECL_DOSSIER AS DECL_DOSSIER, D.DECL_EXERCICE AS DECL_EXERCICE, D.DECL_ID AS DECL_ID, P.*
FROM _003_DECLARATIONS AS D
     INNER JOIN _007_NOTES_PRINCIP AS P
             ON P.NOTE_PRIN_STE = D.DECL_DOSSIER
            AND P.NOTE_PRIN_EXE = D.DECL_EXERCICE
            AND P.NOTE_PRIN_DEC = D.DECL_ID
WHERE P.NOTE_PRIN_SOMMEIL IS NULL OR P.NOTE_PRIN_SOMMEIL = 0;

-- Read by frmEtatFin (subreport 1, rubrics): the tax-form lines of the declaration, ordered there by DET_CODE_ENREGISTREMENT.
CREATE VIEW _995_DETAILS_NOTES AS
SELECT D.DECL_DOSSIER AS DECL_DOSSIER, D.DECL_EXERCICE AS DECL_EXERCICE, D.DECL_ID AS DECL_ID, L.*
FROM _003_DECLARATIONS AS D
     INNER JOIN _004_DETAILS_LIASSES AS L
             ON L.DET_DOSSIER = D.DECL_DOSSIER
            AND L.DET_EXERCICE = D.DECL_EXERCICE
            AND L.DET_DECLAR_ID = D.DECL_ID;

-- Read by frmEtatFin (subreport 0, combined view): the note texts of the declaration with their titles.
CREATE VIEW _996_REQ_COMBINEE AS
SELECT D.DECL_DOSSIER AS DECL_DOSSIER, D.DECL_EXERCICE AS DECL_EXERCICE, D.DECL_ID AS DECL_ID,
       N.*, T.NOTE_TITRE AS NOTE_TITRE
FROM _003_DECLARATIONS AS D
     INNER JOIN _007_DECLAR_NOTES AS N
             ON N.DEC_NOTE_STE_ID = D.DECL_DOSSIER
            AND N.DEC_NOTE_EXERC = D.DECL_EXERCICE
            AND N.DEC_NOTE_DECL = D.DECL_ID
     LEFT JOIN _000_ID_NOTES AS T ON T.NOTE_ID = N.DEC_NOTE_NOTE_ID;

-- ============================== Seed rows ==============================================

-- Seed: catalogue of cahier C2016, one INSERT per form, in code order. Each form has exactly the
-- line count frmLiasse expects (NOMBRE_LIGNES_LIASSE); below it a declaration's lines are wiped
-- and rebuilt at every opening. The first lines of each form are its core (labels, levels,
-- totals with members); the lines marked 'ligne complémentaire' only make up the count.

-- F6001: 68 lines
INSERT INTO _000_LIASSE_ENREGISTREMENTS (OBJ_CAHIER, OBJ_LIASSE, OBJ_CODE_ENREGISTREMENT, OBJ_DESCRIPTION, OBJ_CODE_ENREGISTREMENT_BRUT_N, OBJ_CODE_ENREGISTREMENT_AMORT_N, OBJ_CODE_ENREGISTREMENT_NET_N, OBJ_CODE_ENREGISTREMENT_NET_N_1, OBJ_NIVEAU, OBJ_TYPE, OBJ_AFFECTABLE, OBJ_CALCULABLE, OBJ_ORDRE, OBJ_NB_MEMBRES, OBJ_MEMBRE_01, OBJ_MEMBRE_02, OBJ_MEMBRE_03, OBJ_MEMBRE_04, OBJ_MEMBRE_05, OBJ_MEMBRE_06, OBJ_MEMBRE_07, OBJ_MEMBRE_08, OBJ_MEMBRE_09, OBJ_MEMBRE_10, OBJ_MEMBRE_11, OBJ_MEMBRE_12, OBJ_NOTE) VALUES
('C2016', 'F6001', 'F60010001', 'Immobilisations incorporelles', 'F60010101', 'F60010201', 'F60010601', 'F60011001', '3', 'DETAIL', 1, 0, 1, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010002', 'Immobilisations corporelles', 'F60010102', 'F60010202', 'F60010602', 'F60011002', '3', 'DETAIL', 1, 0, 2, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010003', 'Immobilisations financières', 'F60010103', 'F60010203', 'F60010603', 'F60011003', '3', 'DETAIL', 1, 0, 3, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010004', 'Total des actifs non courants', 'F60010104', 'F60010204', 'F60010604', 'F60011004', '2', 'TOTAL', 0, 1, 4, 3, 'F60010001', 'F60010002', 'F60010003', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010005', 'Stocks', 'F60010105', 'F60010205', 'F60010605', 'F60011005', '3', 'DETAIL', 1, 0, 5, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010006', 'Clients et comptes rattachés', 'F60010106', 'F60010206', 'F60010606', 'F60011006', '3', 'DETAIL', 1, 0, 6, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010007', 'Liquidités et équivalents de liquidités', 'F60010107', 'F60010207', 'F60010607', 'F60011007', '3', 'DETAIL', 1, 0, 7, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010008', 'Total des actifs courants', 'F60010108', 'F60010208', 'F60010608', 'F60011008', '2', 'TOTAL', 0, 1, 8, 3, 'F60010005', 'F60010006', 'F60010007', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010009', 'Total des actifs', 'F60010109', 'F60010209', 'F60010609', 'F60011009', '1', 'TOTAL', 0, 1, 9, 2, 'F60010004', 'F60010008', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010010', 'Autres éléments d''actif - ligne complémentaire 10', 'F60010110', 'F60010210', 'F60010610', 'F60011010', '4', 'LIBRE', 0, 0, 10, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010011', 'Autres éléments d''actif - ligne complémentaire 11', 'F60010111', 'F60010211', 'F60010611', 'F60011011', '4', 'LIBRE', 0, 0, 11, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010012', 'Autres éléments d''actif - ligne complémentaire 12', 'F60010112', 'F60010212', 'F60010612', 'F60011012', '4', 'LIBRE', 0, 0, 12, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010013', 'Autres éléments d''actif - ligne complémentaire 13', 'F60010113', 'F60010213', 'F60010613', 'F60011013', '4', 'LIBRE', 0, 0, 13, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010014', 'Autres éléments d''actif - ligne complémentaire 14', 'F60010114', 'F60010214', 'F60010614', 'F60011014', '4', 'LIBRE', 0, 0, 14, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010015', 'Autres éléments d''actif - ligne complémentaire 15', 'F60010115', 'F60010215', 'F60010615', 'F60011015', '4', 'LIBRE', 0, 0, 15, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010016', 'Autres éléments d''actif - ligne complémentaire 16', 'F60010116', 'F60010216', 'F60010616', 'F60011016', '4', 'LIBRE', 0, 0, 16, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010017', 'Autres éléments d''actif - ligne complémentaire 17', 'F60010117', 'F60010217', 'F60010617', 'F60011017', '4', 'LIBRE', 0, 0, 17, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010018', 'Autres éléments d''actif - ligne complémentaire 18', 'F60010118', 'F60010218', 'F60010618', 'F60011018', '4', 'LIBRE', 0, 0, 18, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010019', 'Autres éléments d''actif - ligne complémentaire 19', 'F60010119', 'F60010219', 'F60010619', 'F60011019', '4', 'LIBRE', 0, 0, 19, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010020', 'Autres éléments d''actif - ligne complémentaire 20', 'F60010120', 'F60010220', 'F60010620', 'F60011020', '4', 'LIBRE', 0, 0, 20, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010021', 'Autres éléments d''actif - ligne complémentaire 21', 'F60010121', 'F60010221', 'F60010621', 'F60011021', '4', 'LIBRE', 0, 0, 21, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010022', 'Autres éléments d''actif - ligne complémentaire 22', 'F60010122', 'F60010222', 'F60010622', 'F60011022', '4', 'LIBRE', 0, 0, 22, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010023', 'Autres éléments d''actif - ligne complémentaire 23', 'F60010123', 'F60010223', 'F60010623', 'F60011023', '4', 'LIBRE', 0, 0, 23, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010024', 'Autres éléments d''actif - ligne complémentaire 24', 'F60010124', 'F60010224', 'F60010624', 'F60011024', '4', 'LIBRE', 0, 0, 24, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010025', 'Autres éléments d''actif - ligne complémentaire 25', 'F60010125', 'F60010225', 'F60010625', 'F60011025', '4', 'LIBRE', 0, 0, 25, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010026', 'Autres éléments d''actif - ligne complémentaire 26', 'F60010126', 'F60010226', 'F60010626', 'F60011026', '4', 'LIBRE', 0, 0, 26, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010027', 'Autres éléments d''actif - ligne complémentaire 27', 'F60010127', 'F60010227', 'F60010627', 'F60011027', '4', 'LIBRE', 0, 0, 27, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010028', 'Autres éléments d''actif - ligne complémentaire 28', 'F60010128', 'F60010228', 'F60010628', 'F60011028', '4', 'LIBRE', 0, 0, 28, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010029', 'Autres éléments d''actif - ligne complémentaire 29', 'F60010129', 'F60010229', 'F60010629', 'F60011029', '4', 'LIBRE', 0, 0, 29, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010030', 'Autres éléments d''actif - ligne complémentaire 30', 'F60010130', 'F60010230', 'F60010630', 'F60011030', '4', 'LIBRE', 0, 0, 30, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010031', 'Autres éléments d''actif - ligne complémentaire 31', 'F60010131', 'F60010231', 'F60010631', 'F60011031', '4', 'LIBRE', 0, 0, 31, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010032', 'Autres éléments d''actif - ligne complémentaire 32', 'F60010132', 'F60010232', 'F60010632', 'F60011032', '4', 'LIBRE', 0, 0, 32, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010033', 'Autres éléments d''actif - ligne complémentaire 33', 'F60010133', 'F60010233', 'F60010633', 'F60011033', '4', 'LIBRE', 0, 0, 33, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010034', 'Autres éléments d''actif - ligne complémentaire 34', 'F60010134', 'F60010234', 'F60010634', 'F60011034', '4', 'LIBRE', 0, 0, 34, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010035', 'Autres éléments d''actif - ligne complémentaire 35', 'F60010135', 'F60010235', 'F60010635', 'F60011035', '4', 'LIBRE', 0, 0, 35, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010036', 'Autres éléments d''actif - ligne complémentaire 36', 'F60010136', 'F60010236', 'F60010636', 'F60011036', '4', 'LIBRE', 0, 0, 36, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010037', 'Autres éléments d''actif - ligne complémentaire 37', 'F60010137', 'F60010237', 'F60010637', 'F60011037', '4', 'LIBRE', 0, 0, 37, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010038', 'Autres éléments d''actif - ligne complémentaire 38', 'F60010138', 'F60010238', 'F60010638', 'F60011038', '4', 'LIBRE', 0, 0, 38, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010039', 'Autres éléments d''actif - ligne complémentaire 39', 'F60010139', 'F60010239', 'F60010639', 'F60011039', '4', 'LIBRE', 0, 0, 39, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010040', 'Autres éléments d''actif - ligne complémentaire 40', 'F60010140', 'F60010240', 'F60010640', 'F60011040', '4', 'LIBRE', 0, 0, 40, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010041', 'Autres éléments d''actif - ligne complémentaire 41', 'F60010141', 'F60010241', 'F60010641', 'F60011041', '4', 'LIBRE', 0, 0, 41, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010042', 'Autres éléments d''actif - ligne complémentaire 42', 'F60010142', 'F60010242', 'F60010642', 'F60011042', '4', 'LIBRE', 0, 0, 42, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010043', 'Autres éléments d''actif - ligne complémentaire 43', 'F60010143', 'F60010243', 'F60010643', 'F60011043', '4', 'LIBRE', 0, 0, 43, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010044', 'Autres éléments d''actif - ligne complémentaire 44', 'F60010144', 'F60010244', 'F60010644', 'F60011044', '4', 'LIBRE', 0, 0, 44, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010045', 'Autres éléments d''actif - ligne complémentaire 45', 'F60010145', 'F60010245', 'F60010645', 'F60011045', '4', 'LIBRE', 0, 0, 45, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010046', 'Autres éléments d''actif - ligne complémentaire 46', 'F60010146', 'F60010246', 'F60010646', 'F60011046', '4', 'LIBRE', 0, 0, 46, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010047', 'Autres éléments d''actif - ligne complémentaire 47', 'F60010147', 'F60010247', 'F60010647', 'F60011047', '4', 'LIBRE', 0, 0, 47, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010048', 'Autres éléments d''actif - ligne complémentaire 48', 'F60010148', 'F60010248', 'F60010648', 'F60011048', '4', 'LIBRE', 0, 0, 48, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010049', 'Autres éléments d''actif - ligne complémentaire 49', 'F60010149', 'F60010249', 'F60010649', 'F60011049', '4', 'LIBRE', 0, 0, 49, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010050', 'Autres éléments d''actif - ligne complémentaire 50', 'F60010150', 'F60010250', 'F60010650', 'F60011050', '4', 'LIBRE', 0, 0, 50, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010051', 'Autres éléments d''actif - ligne complémentaire 51', 'F60010151', 'F60010251', 'F60010651', 'F60011051', '4', 'LIBRE', 0, 0, 51, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010052', 'Autres éléments d''actif - ligne complémentaire 52', 'F60010152', 'F60010252', 'F60010652', 'F60011052', '4', 'LIBRE', 0, 0, 52, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010053', 'Autres éléments d''actif - ligne complémentaire 53', 'F60010153', 'F60010253', 'F60010653', 'F60011053', '4', 'LIBRE', 0, 0, 53, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010054', 'Autres éléments d''actif - ligne complémentaire 54', 'F60010154', 'F60010254', 'F60010654', 'F60011054', '4', 'LIBRE', 0, 0, 54, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010055', 'Autres éléments d''actif - ligne complémentaire 55', 'F60010155', 'F60010255', 'F60010655', 'F60011055', '4', 'LIBRE', 0, 0, 55, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010056', 'Autres éléments d''actif - ligne complémentaire 56', 'F60010156', 'F60010256', 'F60010656', 'F60011056', '4', 'LIBRE', 0, 0, 56, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010057', 'Autres éléments d''actif - ligne complémentaire 57', 'F60010157', 'F60010257', 'F60010657', 'F60011057', '4', 'LIBRE', 0, 0, 57, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010058', 'Autres éléments d''actif - ligne complémentaire 58', 'F60010158', 'F60010258', 'F60010658', 'F60011058', '4', 'LIBRE', 0, 0, 58, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010059', 'Autres éléments d''actif - ligne complémentaire 59', 'F60010159', 'F60010259', 'F60010659', 'F60011059', '4', 'LIBRE', 0, 0, 59, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010060', 'Autres éléments d''actif - ligne complémentaire 60', 'F60010160', 'F60010260', 'F60010660', 'F60011060', '4', 'LIBRE', 0, 0, 60, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010061', 'Autres éléments d''actif - ligne complémentaire 61', 'F60010161', 'F60010261', 'F60010661', 'F60011061', '4', 'LIBRE', 0, 0, 61, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010062', 'Autres éléments d''actif - ligne complémentaire 62', 'F60010162', 'F60010262', 'F60010662', 'F60011062', '4', 'LIBRE', 0, 0, 62, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010063', 'Autres éléments d''actif - ligne complémentaire 63', 'F60010163', 'F60010263', 'F60010663', 'F60011063', '4', 'LIBRE', 0, 0, 63, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010064', 'Autres éléments d''actif - ligne complémentaire 64', 'F60010164', 'F60010264', 'F60010664', 'F60011064', '4', 'LIBRE', 0, 0, 64, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010065', 'Autres éléments d''actif - ligne complémentaire 65', 'F60010165', 'F60010265', 'F60010665', 'F60011065', '4', 'LIBRE', 0, 0, 65, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010066', 'Autres éléments d''actif - ligne complémentaire 66', 'F60010166', 'F60010266', 'F60010666', 'F60011066', '4', 'LIBRE', 0, 0, 66, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010067', 'Autres éléments d''actif - ligne complémentaire 67', 'F60010167', 'F60010267', 'F60010667', 'F60011067', '4', 'LIBRE', 0, 0, 67, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6001', 'F60010068', 'Autres éléments d''actif - ligne complémentaire 68', 'F60010168', 'F60010268', 'F60010668', 'F60011068', '4', 'LIBRE', 0, 0, 68, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);

-- F6002: 53 lines
INSERT INTO _000_LIASSE_ENREGISTREMENTS (OBJ_CAHIER, OBJ_LIASSE, OBJ_CODE_ENREGISTREMENT, OBJ_DESCRIPTION, OBJ_CODE_ENREGISTREMENT_BRUT_N, OBJ_CODE_ENREGISTREMENT_AMORT_N, OBJ_CODE_ENREGISTREMENT_NET_N, OBJ_CODE_ENREGISTREMENT_NET_N_1, OBJ_NIVEAU, OBJ_TYPE, OBJ_AFFECTABLE, OBJ_CALCULABLE, OBJ_ORDRE, OBJ_NB_MEMBRES, OBJ_MEMBRE_01, OBJ_MEMBRE_02, OBJ_MEMBRE_03, OBJ_MEMBRE_04, OBJ_MEMBRE_05, OBJ_MEMBRE_06, OBJ_MEMBRE_07, OBJ_MEMBRE_08, OBJ_MEMBRE_09, OBJ_MEMBRE_10, OBJ_MEMBRE_11, OBJ_MEMBRE_12, OBJ_NOTE) VALUES
('C2016', 'F6002', 'F60020001', 'Capital social', NULL, NULL, 'F60020001', 'F60021001', '3', 'DETAIL', 1, 0, 1, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020002', 'Réserves', NULL, NULL, 'F60020002', 'F60021002', '3', 'DETAIL', 1, 0, 2, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020003', 'Résultat de l''exercice', NULL, NULL, 'F60020003', 'F60021003', '3', 'DETAIL', 1, 0, 3, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020004', 'Total des capitaux propres', NULL, NULL, 'F60020004', 'F60021004', '2', 'TOTAL', 0, 1, 4, 3, 'F60020001', 'F60020002', 'F60020003', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020005', 'Emprunts', NULL, NULL, 'F60020005', 'F60021005', '3', 'DETAIL', 1, 0, 5, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020006', 'Fournisseurs et comptes rattachés', NULL, NULL, 'F60020006', 'F60021006', '3', 'DETAIL', 1, 0, 6, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020007', 'Total des passifs', NULL, NULL, 'F60020007', 'F60021007', '2', 'TOTAL', 0, 1, 7, 2, 'F60020005', 'F60020006', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020008', 'Total des capitaux propres et des passifs', NULL, NULL, 'F60020008', 'F60021008', '1', 'TOTAL', 0, 1, 8, 2, 'F60020004', 'F60020007', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020009', 'Autres capitaux propres et passifs - ligne complémentaire 9', NULL, NULL, 'F60020009', 'F60021009', '4', 'LIBRE', 0, 0, 9, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020010', 'Autres capitaux propres et passifs - ligne complémentaire 10', NULL, NULL, 'F60020010', 'F60021010', '4', 'LIBRE', 0, 0, 10, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020011', 'Autres capitaux propres et passifs - ligne complémentaire 11', NULL, NULL, 'F60020011', 'F60021011', '4', 'LIBRE', 0, 0, 11, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020012', 'Autres capitaux propres et passifs - ligne complémentaire 12', NULL, NULL, 'F60020012', 'F60021012', '4', 'LIBRE', 0, 0, 12, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020013', 'Autres capitaux propres et passifs - ligne complémentaire 13', NULL, NULL, 'F60020013', 'F60021013', '4', 'LIBRE', 0, 0, 13, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020014', 'Autres capitaux propres et passifs - ligne complémentaire 14', NULL, NULL, 'F60020014', 'F60021014', '4', 'LIBRE', 0, 0, 14, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020015', 'Autres capitaux propres et passifs - ligne complémentaire 15', NULL, NULL, 'F60020015', 'F60021015', '4', 'LIBRE', 0, 0, 15, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020016', 'Autres capitaux propres et passifs - ligne complémentaire 16', NULL, NULL, 'F60020016', 'F60021016', '4', 'LIBRE', 0, 0, 16, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020017', 'Autres capitaux propres et passifs - ligne complémentaire 17', NULL, NULL, 'F60020017', 'F60021017', '4', 'LIBRE', 0, 0, 17, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020018', 'Autres capitaux propres et passifs - ligne complémentaire 18', NULL, NULL, 'F60020018', 'F60021018', '4', 'LIBRE', 0, 0, 18, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020019', 'Autres capitaux propres et passifs - ligne complémentaire 19', NULL, NULL, 'F60020019', 'F60021019', '4', 'LIBRE', 0, 0, 19, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020020', 'Autres capitaux propres et passifs - ligne complémentaire 20', NULL, NULL, 'F60020020', 'F60021020', '4', 'LIBRE', 0, 0, 20, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020021', 'Autres capitaux propres et passifs - ligne complémentaire 21', NULL, NULL, 'F60020021', 'F60021021', '4', 'LIBRE', 0, 0, 21, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020022', 'Autres capitaux propres et passifs - ligne complémentaire 22', NULL, NULL, 'F60020022', 'F60021022', '4', 'LIBRE', 0, 0, 22, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020023', 'Autres capitaux propres et passifs - ligne complémentaire 23', NULL, NULL, 'F60020023', 'F60021023', '4', 'LIBRE', 0, 0, 23, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020024', 'Autres capitaux propres et passifs - ligne complémentaire 24', NULL, NULL, 'F60020024', 'F60021024', '4', 'LIBRE', 0, 0, 24, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020025', 'Autres capitaux propres et passifs - ligne complémentaire 25', NULL, NULL, 'F60020025', 'F60021025', '4', 'LIBRE', 0, 0, 25, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020026', 'Autres capitaux propres et passifs - ligne complémentaire 26', NULL, NULL, 'F60020026', 'F60021026', '4', 'LIBRE', 0, 0, 26, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020027', 'Autres capitaux propres et passifs - ligne complémentaire 27', NULL, NULL, 'F60020027', 'F60021027', '4', 'LIBRE', 0, 0, 27, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020028', 'Autres capitaux propres et passifs - ligne complémentaire 28', NULL, NULL, 'F60020028', 'F60021028', '4', 'LIBRE', 0, 0, 28, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020029', 'Autres capitaux propres et passifs - ligne complémentaire 29', NULL, NULL, 'F60020029', 'F60021029', '4', 'LIBRE', 0, 0, 29, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020030', 'Autres capitaux propres et passifs - ligne complémentaire 30', NULL, NULL, 'F60020030', 'F60021030', '4', 'LIBRE', 0, 0, 30, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020031', 'Autres capitaux propres et passifs - ligne complémentaire 31', NULL, NULL, 'F60020031', 'F60021031', '4', 'LIBRE', 0, 0, 31, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020032', 'Autres capitaux propres et passifs - ligne complémentaire 32', NULL, NULL, 'F60020032', 'F60021032', '4', 'LIBRE', 0, 0, 32, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020033', 'Autres capitaux propres et passifs - ligne complémentaire 33', NULL, NULL, 'F60020033', 'F60021033', '4', 'LIBRE', 0, 0, 33, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020034', 'Autres capitaux propres et passifs - ligne complémentaire 34', NULL, NULL, 'F60020034', 'F60021034', '4', 'LIBRE', 0, 0, 34, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020035', 'Autres capitaux propres et passifs - ligne complémentaire 35', NULL, NULL, 'F60020035', 'F60021035', '4', 'LIBRE', 0, 0, 35, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020036', 'Autres capitaux propres et passifs - ligne complémentaire 36', NULL, NULL, 'F60020036', 'F60021036', '4', 'LIBRE', 0, 0, 36, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020037', 'Autres capitaux propres et passifs - ligne complémentaire 37', NULL, NULL, 'F60020037', 'F60021037', '4', 'LIBRE', 0, 0, 37, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020038', 'Autres capitaux propres et passifs - ligne complémentaire 38', NULL, NULL, 'F60020038', 'F60021038', '4', 'LIBRE', 0, 0, 38, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020039', 'Autres capitaux propres et passifs - ligne complémentaire 39', NULL, NULL, 'F60020039', 'F60021039', '4', 'LIBRE', 0, 0, 39, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020040', 'Autres capitaux propres et passifs - ligne complémentaire 40', NULL, NULL, 'F60020040', 'F60021040', '4', 'LIBRE', 0, 0, 40, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020041', 'Autres capitaux propres et passifs - ligne complémentaire 41', NULL, NULL, 'F60020041', 'F60021041', '4', 'LIBRE', 0, 0, 41, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020042', 'Autres capitaux propres et passifs - ligne complémentaire 42', NULL, NULL, 'F60020042', 'F60021042', '4', 'LIBRE', 0, 0, 42, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020043', 'Autres capitaux propres et passifs - ligne complémentaire 43', NULL, NULL, 'F60020043', 'F60021043', '4', 'LIBRE', 0, 0, 43, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020044', 'Autres capitaux propres et passifs - ligne complémentaire 44', NULL, NULL, 'F60020044', 'F60021044', '4', 'LIBRE', 0, 0, 44, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020045', 'Autres capitaux propres et passifs - ligne complémentaire 45', NULL, NULL, 'F60020045', 'F60021045', '4', 'LIBRE', 0, 0, 45, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020046', 'Autres capitaux propres et passifs - ligne complémentaire 46', NULL, NULL, 'F60020046', 'F60021046', '4', 'LIBRE', 0, 0, 46, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020047', 'Autres capitaux propres et passifs - ligne complémentaire 47', NULL, NULL, 'F60020047', 'F60021047', '4', 'LIBRE', 0, 0, 47, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020048', 'Autres capitaux propres et passifs - ligne complémentaire 48', NULL, NULL, 'F60020048', 'F60021048', '4', 'LIBRE', 0, 0, 48, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020049', 'Autres capitaux propres et passifs - ligne complémentaire 49', NULL, NULL, 'F60020049', 'F60021049', '4', 'LIBRE', 0, 0, 49, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020050', 'Autres capitaux propres et passifs - ligne complémentaire 50', NULL, NULL, 'F60020050', 'F60021050', '4', 'LIBRE', 0, 0, 50, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020051', 'Autres capitaux propres et passifs - ligne complémentaire 51', NULL, NULL, 'F60020051', 'F60021051', '4', 'LIBRE', 0, 0, 51, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020052', 'Autres capitaux propres et passifs - ligne complémentaire 52', NULL, NULL, 'F60020052', 'F60021052', '4', 'LIBRE', 0, 0, 52, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6002', 'F60020053', 'Autres capitaux propres et passifs - ligne complémentaire 53', NULL, NULL, 'F60020053', 'F60021053', '4', 'LIBRE', 0, 0, 53, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);

-- F6003: 89 lines
INSERT INTO _000_LIASSE_ENREGISTREMENTS (OBJ_CAHIER, OBJ_LIASSE, OBJ_CODE_ENREGISTREMENT, OBJ_DESCRIPTION, OBJ_CODE_ENREGISTREMENT_BRUT_N, OBJ_CODE_ENREGISTREMENT_AMORT_N, OBJ_CODE_ENREGISTREMENT_NET_N, OBJ_CODE_ENREGISTREMENT_NET_N_1, OBJ_NIVEAU, OBJ_TYPE, OBJ_AFFECTABLE, OBJ_CALCULABLE, OBJ_ORDRE, OBJ_NB_MEMBRES, OBJ_MEMBRE_01, OBJ_MEMBRE_02, OBJ_MEMBRE_03, OBJ_MEMBRE_04, OBJ_MEMBRE_05, OBJ_MEMBRE_06, OBJ_MEMBRE_07, OBJ_MEMBRE_08, OBJ_MEMBRE_09, OBJ_MEMBRE_10, OBJ_MEMBRE_11, OBJ_MEMBRE_12, OBJ_NOTE) VALUES
('C2016', 'F6003', 'F60030001', 'Revenus (chiffre d''affaires)', NULL, NULL, 'F60030001', 'F60031001', '3', 'DETAIL', 1, 0, 1, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030002', 'Autres produits d''exploitation', NULL, NULL, 'F60030002', 'F60031002', '3', 'DETAIL', 1, 0, 2, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030003', 'Total des produits d''exploitation', NULL, NULL, 'F60030003', 'F60031003', '2', 'TOTAL', 0, 1, 3, 2, 'F60030001', 'F60030002', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030004', 'Achats de marchandises consommés', NULL, NULL, 'F60030004', 'F60031004', '3', 'DETAIL', 1, 0, 4, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030005', 'Charges de personnel', NULL, NULL, 'F60030005', 'F60031005', '3', 'DETAIL', 1, 0, 5, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030006', 'Dotations aux amortissements et aux provisions', NULL, NULL, 'F60030006', 'F60031006', '3', 'DETAIL', 1, 0, 6, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030007', 'Total des charges d''exploitation', NULL, NULL, 'F60030007', 'F60031007', '2', 'TOTAL', 0, 1, 7, 3, 'F60030004', 'F60030005', 'F60030006', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030008', 'Résultat d''exploitation', NULL, NULL, 'F60030008', 'F60031008', '1', 'TOTAL', 0, 1, 8, 2, 'F60030003', '-F60030007', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030009', 'Autres produits et charges - ligne complémentaire 9', NULL, NULL, 'F60030009', 'F60031009', '4', 'LIBRE', 0, 0, 9, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030010', 'Autres produits et charges - ligne complémentaire 10', NULL, NULL, 'F60030010', 'F60031010', '4', 'LIBRE', 0, 0, 10, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030011', 'Autres produits et charges - ligne complémentaire 11', NULL, NULL, 'F60030011', 'F60031011', '4', 'LIBRE', 0, 0, 11, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030012', 'Autres produits et charges - ligne complémentaire 12', NULL, NULL, 'F60030012', 'F60031012', '4', 'LIBRE', 0, 0, 12, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030013', 'Autres produits et charges - ligne complémentaire 13', NULL, NULL, 'F60030013', 'F60031013', '4', 'LIBRE', 0, 0, 13, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030014', 'Autres produits et charges - ligne complémentaire 14', NULL, NULL, 'F60030014', 'F60031014', '4', 'LIBRE', 0, 0, 14, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030015', 'Autres produits et charges - ligne complémentaire 15', NULL, NULL, 'F60030015', 'F60031015', '4', 'LIBRE', 0, 0, 15, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030016', 'Autres produits et charges - ligne complémentaire 16', NULL, NULL, 'F60030016', 'F60031016', '4', 'LIBRE', 0, 0, 16, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030017', 'Autres produits et charges - ligne complémentaire 17', NULL, NULL, 'F60030017', 'F60031017', '4', 'LIBRE', 0, 0, 17, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030018', 'Autres produits et charges - ligne complémentaire 18', NULL, NULL, 'F60030018', 'F60031018', '4', 'LIBRE', 0, 0, 18, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030019', 'Autres produits et charges - ligne complémentaire 19', NULL, NULL, 'F60030019', 'F60031019', '4', 'LIBRE', 0, 0, 19, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030020', 'Autres produits et charges - ligne complémentaire 20', NULL, NULL, 'F60030020', 'F60031020', '4', 'LIBRE', 0, 0, 20, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030021', 'Autres produits et charges - ligne complémentaire 21', NULL, NULL, 'F60030021', 'F60031021', '4', 'LIBRE', 0, 0, 21, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030022', 'Autres produits et charges - ligne complémentaire 22', NULL, NULL, 'F60030022', 'F60031022', '4', 'LIBRE', 0, 0, 22, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030023', 'Autres produits et charges - ligne complémentaire 23', NULL, NULL, 'F60030023', 'F60031023', '4', 'LIBRE', 0, 0, 23, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030024', 'Autres produits et charges - ligne complémentaire 24', NULL, NULL, 'F60030024', 'F60031024', '4', 'LIBRE', 0, 0, 24, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030025', 'Autres produits et charges - ligne complémentaire 25', NULL, NULL, 'F60030025', 'F60031025', '4', 'LIBRE', 0, 0, 25, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030026', 'Autres produits et charges - ligne complémentaire 26', NULL, NULL, 'F60030026', 'F60031026', '4', 'LIBRE', 0, 0, 26, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030027', 'Autres produits et charges - ligne complémentaire 27', NULL, NULL, 'F60030027', 'F60031027', '4', 'LIBRE', 0, 0, 27, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030028', 'Autres produits et charges - ligne complémentaire 28', NULL, NULL, 'F60030028', 'F60031028', '4', 'LIBRE', 0, 0, 28, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030029', 'Autres produits et charges - ligne complémentaire 29', NULL, NULL, 'F60030029', 'F60031029', '4', 'LIBRE', 0, 0, 29, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030030', 'Autres produits et charges - ligne complémentaire 30', NULL, NULL, 'F60030030', 'F60031030', '4', 'LIBRE', 0, 0, 30, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030031', 'Autres produits et charges - ligne complémentaire 31', NULL, NULL, 'F60030031', 'F60031031', '4', 'LIBRE', 0, 0, 31, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030032', 'Autres produits et charges - ligne complémentaire 32', NULL, NULL, 'F60030032', 'F60031032', '4', 'LIBRE', 0, 0, 32, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030033', 'Autres produits et charges - ligne complémentaire 33', NULL, NULL, 'F60030033', 'F60031033', '4', 'LIBRE', 0, 0, 33, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030034', 'Autres produits et charges - ligne complémentaire 34', NULL, NULL, 'F60030034', 'F60031034', '4', 'LIBRE', 0, 0, 34, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030035', 'Autres produits et charges - ligne complémentaire 35', NULL, NULL, 'F60030035', 'F60031035', '4', 'LIBRE', 0, 0, 35, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030036', 'Autres produits et charges - ligne complémentaire 36', NULL, NULL, 'F60030036', 'F60031036', '4', 'LIBRE', 0, 0, 36, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030037', 'Autres produits et charges - ligne complémentaire 37', NULL, NULL, 'F60030037', 'F60031037', '4', 'LIBRE', 0, 0, 37, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030038', 'Autres produits et charges - ligne complémentaire 38', NULL, NULL, 'F60030038', 'F60031038', '4', 'LIBRE', 0, 0, 38, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030039', 'Autres produits et charges - ligne complémentaire 39', NULL, NULL, 'F60030039', 'F60031039', '4', 'LIBRE', 0, 0, 39, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030040', 'Autres produits et charges - ligne complémentaire 40', NULL, NULL, 'F60030040', 'F60031040', '4', 'LIBRE', 0, 0, 40, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030041', 'Autres produits et charges - ligne complémentaire 41', NULL, NULL, 'F60030041', 'F60031041', '4', 'LIBRE', 0, 0, 41, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030042', 'Autres produits et charges - ligne complémentaire 42', NULL, NULL, 'F60030042', 'F60031042', '4', 'LIBRE', 0, 0, 42, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030043', 'Autres produits et charges - ligne complémentaire 43', NULL, NULL, 'F60030043', 'F60031043', '4', 'LIBRE', 0, 0, 43, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030044', 'Autres produits et charges - ligne complémentaire 44', NULL, NULL, 'F60030044', 'F60031044', '4', 'LIBRE', 0, 0, 44, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030045', 'Autres produits et charges - ligne complémentaire 45', NULL, NULL, 'F60030045', 'F60031045', '4', 'LIBRE', 0, 0, 45, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030046', 'Autres produits et charges - ligne complémentaire 46', NULL, NULL, 'F60030046', 'F60031046', '4', 'LIBRE', 0, 0, 46, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030047', 'Autres produits et charges - ligne complémentaire 47', NULL, NULL, 'F60030047', 'F60031047', '4', 'LIBRE', 0, 0, 47, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030048', 'Autres produits et charges - ligne complémentaire 48', NULL, NULL, 'F60030048', 'F60031048', '4', 'LIBRE', 0, 0, 48, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030049', 'Autres produits et charges - ligne complémentaire 49', NULL, NULL, 'F60030049', 'F60031049', '4', 'LIBRE', 0, 0, 49, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030050', 'Autres produits et charges - ligne complémentaire 50', NULL, NULL, 'F60030050', 'F60031050', '4', 'LIBRE', 0, 0, 50, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030051', 'Autres produits et charges - ligne complémentaire 51', NULL, NULL, 'F60030051', 'F60031051', '4', 'LIBRE', 0, 0, 51, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030052', 'Autres produits et charges - ligne complémentaire 52', NULL, NULL, 'F60030052', 'F60031052', '4', 'LIBRE', 0, 0, 52, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030053', 'Autres produits et charges - ligne complémentaire 53', NULL, NULL, 'F60030053', 'F60031053', '4', 'LIBRE', 0, 0, 53, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030054', 'Autres produits et charges - ligne complémentaire 54', NULL, NULL, 'F60030054', 'F60031054', '4', 'LIBRE', 0, 0, 54, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030055', 'Autres produits et charges - ligne complémentaire 55', NULL, NULL, 'F60030055', 'F60031055', '4', 'LIBRE', 0, 0, 55, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030056', 'Autres produits et charges - ligne complémentaire 56', NULL, NULL, 'F60030056', 'F60031056', '4', 'LIBRE', 0, 0, 56, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030057', 'Autres produits et charges - ligne complémentaire 57', NULL, NULL, 'F60030057', 'F60031057', '4', 'LIBRE', 0, 0, 57, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030058', 'Autres produits et charges - ligne complémentaire 58', NULL, NULL, 'F60030058', 'F60031058', '4', 'LIBRE', 0, 0, 58, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030059', 'Autres produits et charges - ligne complémentaire 59', NULL, NULL, 'F60030059', 'F60031059', '4', 'LIBRE', 0, 0, 59, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030060', 'Autres produits et charges - ligne complémentaire 60', NULL, NULL, 'F60030060', 'F60031060', '4', 'LIBRE', 0, 0, 60, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030061', 'Autres produits et charges - ligne complémentaire 61', NULL, NULL, 'F60030061', 'F60031061', '4', 'LIBRE', 0, 0, 61, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030062', 'Autres produits et charges - ligne complémentaire 62', NULL, NULL, 'F60030062', 'F60031062', '4', 'LIBRE', 0, 0, 62, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030063', 'Autres produits et charges - ligne complémentaire 63', NULL, NULL, 'F60030063', 'F60031063', '4', 'LIBRE', 0, 0, 63, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030064', 'Autres produits et charges - ligne complémentaire 64', NULL, NULL, 'F60030064', 'F60031064', '4', 'LIBRE', 0, 0, 64, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030065', 'Autres produits et charges - ligne complémentaire 65', NULL, NULL, 'F60030065', 'F60031065', '4', 'LIBRE', 0, 0, 65, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030066', 'Autres produits et charges - ligne complémentaire 66', NULL, NULL, 'F60030066', 'F60031066', '4', 'LIBRE', 0, 0, 66, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030067', 'Autres produits et charges - ligne complémentaire 67', NULL, NULL, 'F60030067', 'F60031067', '4', 'LIBRE', 0, 0, 67, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030068', 'Autres produits et charges - ligne complémentaire 68', NULL, NULL, 'F60030068', 'F60031068', '4', 'LIBRE', 0, 0, 68, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030069', 'Autres produits et charges - ligne complémentaire 69', NULL, NULL, 'F60030069', 'F60031069', '4', 'LIBRE', 0, 0, 69, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030070', 'Autres produits et charges - ligne complémentaire 70', NULL, NULL, 'F60030070', 'F60031070', '4', 'LIBRE', 0, 0, 70, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030071', 'Autres produits et charges - ligne complémentaire 71', NULL, NULL, 'F60030071', 'F60031071', '4', 'LIBRE', 0, 0, 71, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030072', 'Autres produits et charges - ligne complémentaire 72', NULL, NULL, 'F60030072', 'F60031072', '4', 'LIBRE', 0, 0, 72, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030073', 'Autres produits et charges - ligne complémentaire 73', NULL, NULL, 'F60030073', 'F60031073', '4', 'LIBRE', 0, 0, 73, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030074', 'Autres produits et charges - ligne complémentaire 74', NULL, NULL, 'F60030074', 'F60031074', '4', 'LIBRE', 0, 0, 74, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030075', 'Autres produits et charges - ligne complémentaire 75', NULL, NULL, 'F60030075', 'F60031075', '4', 'LIBRE', 0, 0, 75, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030076', 'Autres produits et charges - ligne complémentaire 76', NULL, NULL, 'F60030076', 'F60031076', '4', 'LIBRE', 0, 0, 76, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030077', 'Autres produits et charges - ligne complémentaire 77', NULL, NULL, 'F60030077', 'F60031077', '4', 'LIBRE', 0, 0, 77, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030078', 'Autres produits et charges - ligne complémentaire 78', NULL, NULL, 'F60030078', 'F60031078', '4', 'LIBRE', 0, 0, 78, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030079', 'Autres produits et charges - ligne complémentaire 79', NULL, NULL, 'F60030079', 'F60031079', '4', 'LIBRE', 0, 0, 79, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030080', 'Autres produits et charges - ligne complémentaire 80', NULL, NULL, 'F60030080', 'F60031080', '4', 'LIBRE', 0, 0, 80, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030081', 'Autres produits et charges - ligne complémentaire 81', NULL, NULL, 'F60030081', 'F60031081', '4', 'LIBRE', 0, 0, 81, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030082', 'Autres produits et charges - ligne complémentaire 82', NULL, NULL, 'F60030082', 'F60031082', '4', 'LIBRE', 0, 0, 82, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030083', 'Autres produits et charges - ligne complémentaire 83', NULL, NULL, 'F60030083', 'F60031083', '4', 'LIBRE', 0, 0, 83, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030084', 'Autres produits et charges - ligne complémentaire 84', NULL, NULL, 'F60030084', 'F60031084', '4', 'LIBRE', 0, 0, 84, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030085', 'Autres produits et charges - ligne complémentaire 85', NULL, NULL, 'F60030085', 'F60031085', '4', 'LIBRE', 0, 0, 85, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030086', 'Autres produits et charges - ligne complémentaire 86', NULL, NULL, 'F60030086', 'F60031086', '4', 'LIBRE', 0, 0, 86, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030087', 'Autres produits et charges - ligne complémentaire 87', NULL, NULL, 'F60030087', 'F60031087', '4', 'LIBRE', 0, 0, 87, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030088', 'Autres produits et charges - ligne complémentaire 88', NULL, NULL, 'F60030088', 'F60031088', '4', 'LIBRE', 0, 0, 88, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6003', 'F60030089', 'Autres produits et charges - ligne complémentaire 89', NULL, NULL, 'F60030089', 'F60031089', '4', 'LIBRE', 0, 0, 89, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);

-- F6004-AUT: 27 lines
INSERT INTO _000_LIASSE_ENREGISTREMENTS (OBJ_CAHIER, OBJ_LIASSE, OBJ_CODE_ENREGISTREMENT, OBJ_DESCRIPTION, OBJ_CODE_ENREGISTREMENT_BRUT_N, OBJ_CODE_ENREGISTREMENT_AMORT_N, OBJ_CODE_ENREGISTREMENT_NET_N, OBJ_CODE_ENREGISTREMENT_NET_N_1, OBJ_NIVEAU, OBJ_TYPE, OBJ_AFFECTABLE, OBJ_CALCULABLE, OBJ_ORDRE, OBJ_NB_MEMBRES, OBJ_MEMBRE_01, OBJ_MEMBRE_02, OBJ_MEMBRE_03, OBJ_MEMBRE_04, OBJ_MEMBRE_05, OBJ_MEMBRE_06, OBJ_MEMBRE_07, OBJ_MEMBRE_08, OBJ_MEMBRE_09, OBJ_MEMBRE_10, OBJ_MEMBRE_11, OBJ_MEMBRE_12, OBJ_NOTE) VALUES
('C2016', 'F6004-AUT', 'F60040201', 'Résultat net de l''exercice', NULL, NULL, 'F60040201', 'F60041201', '3', 'DETAIL', 0, 0, 1, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040202', 'Ajustements pour amortissements et provisions', NULL, NULL, 'F60040202', 'F60041202', '3', 'DETAIL', 0, 0, 2, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040203', 'Variation des stocks et des créances', NULL, NULL, 'F60040203', 'F60041203', '3', 'DETAIL', 0, 0, 3, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040204', 'Flux de trésorerie provenant de l''exploitation', NULL, NULL, 'F60040204', 'F60041204', '2', 'TOTAL', 0, 1, 4, 3, 'F60040201', 'F60040202', 'F60040203', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040205', 'Flux de trésorerie affectés aux activités d''investissement', NULL, NULL, 'F60040205', 'F60041205', '2', 'DETAIL', 0, 0, 5, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040206', 'Flux de trésorerie provenant des activités de financement', NULL, NULL, 'F60040206', 'F60041206', '2', 'DETAIL', 0, 0, 6, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040207', 'Variation de trésorerie', NULL, NULL, 'F60040207', 'F60041207', '1', 'TOTAL', 0, 1, 7, 3, 'F60040204', 'F60040205', 'F60040206', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040208', 'Autres flux (modèle autorisé) - ligne complémentaire 208', NULL, NULL, 'F60040208', 'F60041208', '4', 'LIBRE', 0, 0, 8, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040209', 'Autres flux (modèle autorisé) - ligne complémentaire 209', NULL, NULL, 'F60040209', 'F60041209', '4', 'LIBRE', 0, 0, 9, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040210', 'Autres flux (modèle autorisé) - ligne complémentaire 210', NULL, NULL, 'F60040210', 'F60041210', '4', 'LIBRE', 0, 0, 10, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040211', 'Autres flux (modèle autorisé) - ligne complémentaire 211', NULL, NULL, 'F60040211', 'F60041211', '4', 'LIBRE', 0, 0, 11, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040212', 'Autres flux (modèle autorisé) - ligne complémentaire 212', NULL, NULL, 'F60040212', 'F60041212', '4', 'LIBRE', 0, 0, 12, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040213', 'Autres flux (modèle autorisé) - ligne complémentaire 213', NULL, NULL, 'F60040213', 'F60041213', '4', 'LIBRE', 0, 0, 13, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040214', 'Autres flux (modèle autorisé) - ligne complémentaire 214', NULL, NULL, 'F60040214', 'F60041214', '4', 'LIBRE', 0, 0, 14, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040215', 'Autres flux (modèle autorisé) - ligne complémentaire 215', NULL, NULL, 'F60040215', 'F60041215', '4', 'LIBRE', 0, 0, 15, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040216', 'Autres flux (modèle autorisé) - ligne complémentaire 216', NULL, NULL, 'F60040216', 'F60041216', '4', 'LIBRE', 0, 0, 16, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040217', 'Autres flux (modèle autorisé) - ligne complémentaire 217', NULL, NULL, 'F60040217', 'F60041217', '4', 'LIBRE', 0, 0, 17, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040218', 'Autres flux (modèle autorisé) - ligne complémentaire 218', NULL, NULL, 'F60040218', 'F60041218', '4', 'LIBRE', 0, 0, 18, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040219', 'Autres flux (modèle autorisé) - ligne complémentaire 219', NULL, NULL, 'F60040219', 'F60041219', '4', 'LIBRE', 0, 0, 19, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040220', 'Autres flux (modèle autorisé) - ligne complémentaire 220', NULL, NULL, 'F60040220', 'F60041220', '4', 'LIBRE', 0, 0, 20, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040221', 'Autres flux (modèle autorisé) - ligne complémentaire 221', NULL, NULL, 'F60040221', 'F60041221', '4', 'LIBRE', 0, 0, 21, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040222', 'Autres flux (modèle autorisé) - ligne complémentaire 222', NULL, NULL, 'F60040222', 'F60041222', '4', 'LIBRE', 0, 0, 22, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040223', 'Autres flux (modèle autorisé) - ligne complémentaire 223', NULL, NULL, 'F60040223', 'F60041223', '4', 'LIBRE', 0, 0, 23, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040224', 'Autres flux (modèle autorisé) - ligne complémentaire 224', NULL, NULL, 'F60040224', 'F60041224', '4', 'LIBRE', 0, 0, 24, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040225', 'Autres flux (modèle autorisé) - ligne complémentaire 225', NULL, NULL, 'F60040225', 'F60041225', '4', 'LIBRE', 0, 0, 25, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040226', 'Autres flux (modèle autorisé) - ligne complémentaire 226', NULL, NULL, 'F60040226', 'F60041226', '4', 'LIBRE', 0, 0, 26, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-AUT', 'F60040227', 'Autres flux (modèle autorisé) - ligne complémentaire 227', NULL, NULL, 'F60040227', 'F60041227', '4', 'LIBRE', 0, 0, 27, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);

-- F6004-REF: 117 lines
INSERT INTO _000_LIASSE_ENREGISTREMENTS (OBJ_CAHIER, OBJ_LIASSE, OBJ_CODE_ENREGISTREMENT, OBJ_DESCRIPTION, OBJ_CODE_ENREGISTREMENT_BRUT_N, OBJ_CODE_ENREGISTREMENT_AMORT_N, OBJ_CODE_ENREGISTREMENT_NET_N, OBJ_CODE_ENREGISTREMENT_NET_N_1, OBJ_NIVEAU, OBJ_TYPE, OBJ_AFFECTABLE, OBJ_CALCULABLE, OBJ_ORDRE, OBJ_NB_MEMBRES, OBJ_MEMBRE_01, OBJ_MEMBRE_02, OBJ_MEMBRE_03, OBJ_MEMBRE_04, OBJ_MEMBRE_05, OBJ_MEMBRE_06, OBJ_MEMBRE_07, OBJ_MEMBRE_08, OBJ_MEMBRE_09, OBJ_MEMBRE_10, OBJ_MEMBRE_11, OBJ_MEMBRE_12, OBJ_NOTE) VALUES
('C2016', 'F6004-REF', 'F60040001', 'Encaissements reçus des clients', NULL, NULL, 'F60040001', 'F60041001', '3', 'DETAIL', 0, 0, 1, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040002', 'Sommes versées aux fournisseurs et au personnel', NULL, NULL, 'F60040002', 'F60041002', '3', 'DETAIL', 0, 0, 2, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040003', 'Intérêts payés', NULL, NULL, 'F60040003', 'F60041003', '3', 'DETAIL', 0, 0, 3, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040004', 'Impôts et taxes payés', NULL, NULL, 'F60040004', 'F60041004', '3', 'DETAIL', 0, 0, 4, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040005', 'Flux de trésorerie provenant de l''exploitation', NULL, NULL, 'F60040005', 'F60041005', '2', 'TOTAL', 0, 1, 5, 4, 'F60040001', '-F60040002', '-F60040003', '-F60040004', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040006', 'Flux de trésorerie affectés aux activités d''investissement', NULL, NULL, 'F60040006', 'F60041006', '2', 'DETAIL', 0, 0, 6, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040007', 'Flux de trésorerie provenant des activités de financement', NULL, NULL, 'F60040007', 'F60041007', '2', 'DETAIL', 0, 0, 7, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040008', 'Variation de trésorerie', NULL, NULL, 'F60040008', 'F60041008', '1', 'TOTAL', 0, 1, 8, 3, 'F60040005', 'F60040006', 'F60040007', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040009', 'Autres flux (modèle de référence) - ligne complémentaire 9', NULL, NULL, 'F60040009', 'F60041009', '4', 'LIBRE', 0, 0, 9, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040010', 'Autres flux (modèle de référence) - ligne complémentaire 10', NULL, NULL, 'F60040010', 'F60041010', '4', 'LIBRE', 0, 0, 10, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040011', 'Autres flux (modèle de référence) - ligne complémentaire 11', NULL, NULL, 'F60040011', 'F60041011', '4', 'LIBRE', 0, 0, 11, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040012', 'Autres flux (modèle de référence) - ligne complémentaire 12', NULL, NULL, 'F60040012', 'F60041012', '4', 'LIBRE', 0, 0, 12, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040013', 'Autres flux (modèle de référence) - ligne complémentaire 13', NULL, NULL, 'F60040013', 'F60041013', '4', 'LIBRE', 0, 0, 13, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040014', 'Autres flux (modèle de référence) - ligne complémentaire 14', NULL, NULL, 'F60040014', 'F60041014', '4', 'LIBRE', 0, 0, 14, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040015', 'Autres flux (modèle de référence) - ligne complémentaire 15', NULL, NULL, 'F60040015', 'F60041015', '4', 'LIBRE', 0, 0, 15, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040016', 'Autres flux (modèle de référence) - ligne complémentaire 16', NULL, NULL, 'F60040016', 'F60041016', '4', 'LIBRE', 0, 0, 16, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040017', 'Autres flux (modèle de référence) - ligne complémentaire 17', NULL, NULL, 'F60040017', 'F60041017', '4', 'LIBRE', 0, 0, 17, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040018', 'Autres flux (modèle de référence) - ligne complémentaire 18', NULL, NULL, 'F60040018', 'F60041018', '4', 'LIBRE', 0, 0, 18, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040019', 'Autres flux (modèle de référence) - ligne complémentaire 19', NULL, NULL, 'F60040019', 'F60041019', '4', 'LIBRE', 0, 0, 19, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040020', 'Autres flux (modèle de référence) - ligne complémentaire 20', NULL, NULL, 'F60040020', 'F60041020', '4', 'LIBRE', 0, 0, 20, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040021', 'Autres flux (modèle de référence) - ligne complémentaire 21', NULL, NULL, 'F60040021', 'F60041021', '4', 'LIBRE', 0, 0, 21, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040022', 'Autres flux (modèle de référence) - ligne complémentaire 22', NULL, NULL, 'F60040022', 'F60041022', '4', 'LIBRE', 0, 0, 22, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040023', 'Autres flux (modèle de référence) - ligne complémentaire 23', NULL, NULL, 'F60040023', 'F60041023', '4', 'LIBRE', 0, 0, 23, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040024', 'Autres flux (modèle de référence) - ligne complémentaire 24', NULL, NULL, 'F60040024', 'F60041024', '4', 'LIBRE', 0, 0, 24, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040025', 'Autres flux (modèle de référence) - ligne complémentaire 25', NULL, NULL, 'F60040025', 'F60041025', '4', 'LIBRE', 0, 0, 25, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040026', 'Autres flux (modèle de référence) - ligne complémentaire 26', NULL, NULL, 'F60040026', 'F60041026', '4', 'LIBRE', 0, 0, 26, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040027', 'Autres flux (modèle de référence) - ligne complémentaire 27', NULL, NULL, 'F60040027', 'F60041027', '4', 'LIBRE', 0, 0, 27, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040028', 'Autres flux (modèle de référence) - ligne complémentaire 28', NULL, NULL, 'F60040028', 'F60041028', '4', 'LIBRE', 0, 0, 28, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040029', 'Autres flux (modèle de référence) - ligne complémentaire 29', NULL, NULL, 'F60040029', 'F60041029', '4', 'LIBRE', 0, 0, 29, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040030', 'Autres flux (modèle de référence) - ligne complémentaire 30', NULL, NULL, 'F60040030', 'F60041030', '4', 'LIBRE', 0, 0, 30, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040031', 'Autres flux (modèle de référence) - ligne complémentaire 31', NULL, NULL, 'F60040031', 'F60041031', '4', 'LIBRE', 0, 0, 31, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040032', 'Autres flux (modèle de référence) - ligne complémentaire 32', NULL, NULL, 'F60040032', 'F60041032', '4', 'LIBRE', 0, 0, 32, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040033', 'Autres flux (modèle de référence) - ligne complémentaire 33', NULL, NULL, 'F60040033', 'F60041033', '4', 'LIBRE', 0, 0, 33, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040034', 'Autres flux (modèle de référence) - ligne complémentaire 34', NULL, NULL, 'F60040034', 'F60041034', '4', 'LIBRE', 0, 0, 34, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040035', 'Autres flux (modèle de référence) - ligne complémentaire 35', NULL, NULL, 'F60040035', 'F60041035', '4', 'LIBRE', 0, 0, 35, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040036', 'Autres flux (modèle de référence) - ligne complémentaire 36', NULL, NULL, 'F60040036', 'F60041036', '4', 'LIBRE', 0, 0, 36, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040037', 'Autres flux (modèle de référence) - ligne complémentaire 37', NULL, NULL, 'F60040037', 'F60041037', '4', 'LIBRE', 0, 0, 37, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040038', 'Autres flux (modèle de référence) - ligne complémentaire 38', NULL, NULL, 'F60040038', 'F60041038', '4', 'LIBRE', 0, 0, 38, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040039', 'Autres flux (modèle de référence) - ligne complémentaire 39', NULL, NULL, 'F60040039', 'F60041039', '4', 'LIBRE', 0, 0, 39, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040040', 'Autres flux (modèle de référence) - ligne complémentaire 40', NULL, NULL, 'F60040040', 'F60041040', '4', 'LIBRE', 0, 0, 40, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040041', 'Autres flux (modèle de référence) - ligne complémentaire 41', NULL, NULL, 'F60040041', 'F60041041', '4', 'LIBRE', 0, 0, 41, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040042', 'Autres flux (modèle de référence) - ligne complémentaire 42', NULL, NULL, 'F60040042', 'F60041042', '4', 'LIBRE', 0, 0, 42, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040043', 'Autres flux (modèle de référence) - ligne complémentaire 43', NULL, NULL, 'F60040043', 'F60041043', '4', 'LIBRE', 0, 0, 43, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040044', 'Autres flux (modèle de référence) - ligne complémentaire 44', NULL, NULL, 'F60040044', 'F60041044', '4', 'LIBRE', 0, 0, 44, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040045', 'Autres flux (modèle de référence) - ligne complémentaire 45', NULL, NULL, 'F60040045', 'F60041045', '4', 'LIBRE', 0, 0, 45, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040046', 'Autres flux (modèle de référence) - ligne complémentaire 46', NULL, NULL, 'F60040046', 'F60041046', '4', 'LIBRE', 0, 0, 46, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040047', 'Autres flux (modèle de référence) - ligne complémentaire 47', NULL, NULL, 'F60040047', 'F60041047', '4', 'LIBRE', 0, 0, 47, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040048', 'Autres flux (modèle de référence) - ligne complémentaire 48', NULL, NULL, 'F60040048', 'F60041048', '4', 'LIBRE', 0, 0, 48, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040049', 'Autres flux (modèle de référence) - ligne complémentaire 49', NULL, NULL, 'F60040049', 'F60041049', '4', 'LIBRE', 0, 0, 49, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040050', 'Autres flux (modèle de référence) - ligne complémentaire 50', NULL, NULL, 'F60040050', 'F60041050', '4', 'LIBRE', 0, 0, 50, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040051', 'Autres flux (modèle de référence) - ligne complémentaire 51', NULL, NULL, 'F60040051', 'F60041051', '4', 'LIBRE', 0, 0, 51, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040052', 'Autres flux (modèle de référence) - ligne complémentaire 52', NULL, NULL, 'F60040052', 'F60041052', '4', 'LIBRE', 0, 0, 52, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040053', 'Autres flux (modèle de référence) - ligne complémentaire 53', NULL, NULL, 'F60040053', 'F60041053', '4', 'LIBRE', 0, 0, 53, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040054', 'Autres flux (modèle de référence) - ligne complémentaire 54', NULL, NULL, 'F60040054', 'F60041054', '4', 'LIBRE', 0, 0, 54, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040055', 'Autres flux (modèle de référence) - ligne complémentaire 55', NULL, NULL, 'F60040055', 'F60041055', '4', 'LIBRE', 0, 0, 55, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040056', 'Autres flux (modèle de référence) - ligne complémentaire 56', NULL, NULL, 'F60040056', 'F60041056', '4', 'LIBRE', 0, 0, 56, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040057', 'Autres flux (modèle de référence) - ligne complémentaire 57', NULL, NULL, 'F60040057', 'F60041057', '4', 'LIBRE', 0, 0, 57, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040058', 'Autres flux (modèle de référence) - ligne complémentaire 58', NULL, NULL, 'F60040058', 'F60041058', '4', 'LIBRE', 0, 0, 58, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040059', 'Autres flux (modèle de référence) - ligne complémentaire 59', NULL, NULL, 'F60040059', 'F60041059', '4', 'LIBRE', 0, 0, 59, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040060', 'Autres flux (modèle de référence) - ligne complémentaire 60', NULL, NULL, 'F60040060', 'F60041060', '4', 'LIBRE', 0, 0, 60, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040061', 'Autres flux (modèle de référence) - ligne complémentaire 61', NULL, NULL, 'F60040061', 'F60041061', '4', 'LIBRE', 0, 0, 61, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040062', 'Autres flux (modèle de référence) - ligne complémentaire 62', NULL, NULL, 'F60040062', 'F60041062', '4', 'LIBRE', 0, 0, 62, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040063', 'Autres flux (modèle de référence) - ligne complémentaire 63', NULL, NULL, 'F60040063', 'F60041063', '4', 'LIBRE', 0, 0, 63, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040064', 'Autres flux (modèle de référence) - ligne complémentaire 64', NULL, NULL, 'F60040064', 'F60041064', '4', 'LIBRE', 0, 0, 64, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040065', 'Autres flux (modèle de référence) - ligne complémentaire 65', NULL, NULL, 'F60040065', 'F60041065', '4', 'LIBRE', 0, 0, 65, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040066', 'Autres flux (modèle de référence) - ligne complémentaire 66', NULL, NULL, 'F60040066', 'F60041066', '4', 'LIBRE', 0, 0, 66, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040067', 'Autres flux (modèle de référence) - ligne complémentaire 67', NULL, NULL, 'F60040067', 'F60041067', '4', 'LIBRE', 0, 0, 67, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040068', 'Autres flux (modèle de référence) - ligne complémentaire 68', NULL, NULL, 'F60040068', 'F60041068', '4', 'LIBRE', 0, 0, 68, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040069', 'Autres flux (modèle de référence) - ligne complémentaire 69', NULL, NULL, 'F60040069', 'F60041069', '4', 'LIBRE', 0, 0, 69, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040070', 'Autres flux (modèle de référence) - ligne complémentaire 70', NULL, NULL, 'F60040070', 'F60041070', '4', 'LIBRE', 0, 0, 70, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040071', 'Autres flux (modèle de référence) - ligne complémentaire 71', NULL, NULL, 'F60040071', 'F60041071', '4', 'LIBRE', 0, 0, 71, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040072', 'Autres flux (modèle de référence) - ligne complémentaire 72', NULL, NULL, 'F60040072', 'F60041072', '4', 'LIBRE', 0, 0, 72, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040073', 'Autres flux (modèle de référence) - ligne complémentaire 73', NULL, NULL, 'F60040073', 'F60041073', '4', 'LIBRE', 0, 0, 73, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040074', 'Autres flux (modèle de référence) - ligne complémentaire 74', NULL, NULL, 'F60040074', 'F60041074', '4', 'LIBRE', 0, 0, 74, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040075', 'Autres flux (modèle de référence) - ligne complémentaire 75', NULL, NULL, 'F60040075', 'F60041075', '4', 'LIBRE', 0, 0, 75, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040076', 'Autres flux (modèle de référence) - ligne complémentaire 76', NULL, NULL, 'F60040076', 'F60041076', '4', 'LIBRE', 0, 0, 76, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040077', 'Autres flux (modèle de référence) - ligne complémentaire 77', NULL, NULL, 'F60040077', 'F60041077', '4', 'LIBRE', 0, 0, 77, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040078', 'Autres flux (modèle de référence) - ligne complémentaire 78', NULL, NULL, 'F60040078', 'F60041078', '4', 'LIBRE', 0, 0, 78, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040079', 'Autres flux (modèle de référence) - ligne complémentaire 79', NULL, NULL, 'F60040079', 'F60041079', '4', 'LIBRE', 0, 0, 79, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040080', 'Autres flux (modèle de référence) - ligne complémentaire 80', NULL, NULL, 'F60040080', 'F60041080', '4', 'LIBRE', 0, 0, 80, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040081', 'Autres flux (modèle de référence) - ligne complémentaire 81', NULL, NULL, 'F60040081', 'F60041081', '4', 'LIBRE', 0, 0, 81, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040082', 'Autres flux (modèle de référence) - ligne complémentaire 82', NULL, NULL, 'F60040082', 'F60041082', '4', 'LIBRE', 0, 0, 82, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040083', 'Autres flux (modèle de référence) - ligne complémentaire 83', NULL, NULL, 'F60040083', 'F60041083', '4', 'LIBRE', 0, 0, 83, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040084', 'Autres flux (modèle de référence) - ligne complémentaire 84', NULL, NULL, 'F60040084', 'F60041084', '4', 'LIBRE', 0, 0, 84, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040085', 'Autres flux (modèle de référence) - ligne complémentaire 85', NULL, NULL, 'F60040085', 'F60041085', '4', 'LIBRE', 0, 0, 85, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040086', 'Autres flux (modèle de référence) - ligne complémentaire 86', NULL, NULL, 'F60040086', 'F60041086', '4', 'LIBRE', 0, 0, 86, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040087', 'Autres flux (modèle de référence) - ligne complémentaire 87', NULL, NULL, 'F60040087', 'F60041087', '4', 'LIBRE', 0, 0, 87, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040088', 'Autres flux (modèle de référence) - ligne complémentaire 88', NULL, NULL, 'F60040088', 'F60041088', '4', 'LIBRE', 0, 0, 88, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040089', 'Autres flux (modèle de référence) - ligne complémentaire 89', NULL, NULL, 'F60040089', 'F60041089', '4', 'LIBRE', 0, 0, 89, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040090', 'Autres flux (modèle de référence) - ligne complémentaire 90', NULL, NULL, 'F60040090', 'F60041090', '4', 'LIBRE', 0, 0, 90, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040091', 'Autres flux (modèle de référence) - ligne complémentaire 91', NULL, NULL, 'F60040091', 'F60041091', '4', 'LIBRE', 0, 0, 91, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040092', 'Autres flux (modèle de référence) - ligne complémentaire 92', NULL, NULL, 'F60040092', 'F60041092', '4', 'LIBRE', 0, 0, 92, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040093', 'Autres flux (modèle de référence) - ligne complémentaire 93', NULL, NULL, 'F60040093', 'F60041093', '4', 'LIBRE', 0, 0, 93, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040094', 'Autres flux (modèle de référence) - ligne complémentaire 94', NULL, NULL, 'F60040094', 'F60041094', '4', 'LIBRE', 0, 0, 94, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040095', 'Autres flux (modèle de référence) - ligne complémentaire 95', NULL, NULL, 'F60040095', 'F60041095', '4', 'LIBRE', 0, 0, 95, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040096', 'Autres flux (modèle de référence) - ligne complémentaire 96', NULL, NULL, 'F60040096', 'F60041096', '4', 'LIBRE', 0, 0, 96, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040097', 'Autres flux (modèle de référence) - ligne complémentaire 97', NULL, NULL, 'F60040097', 'F60041097', '4', 'LIBRE', 0, 0, 97, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040098', 'Autres flux (modèle de référence) - ligne complémentaire 98', NULL, NULL, 'F60040098', 'F60041098', '4', 'LIBRE', 0, 0, 98, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040099', 'Autres flux (modèle de référence) - ligne complémentaire 99', NULL, NULL, 'F60040099', 'F60041099', '4', 'LIBRE', 0, 0, 99, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040100', 'Autres flux (modèle de référence) - ligne complémentaire 100', NULL, NULL, 'F60040100', 'F60041100', '4', 'LIBRE', 0, 0, 100, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040101', 'Autres flux (modèle de référence) - ligne complémentaire 101', NULL, NULL, 'F60040101', 'F60041101', '4', 'LIBRE', 0, 0, 101, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040102', 'Autres flux (modèle de référence) - ligne complémentaire 102', NULL, NULL, 'F60040102', 'F60041102', '4', 'LIBRE', 0, 0, 102, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040103', 'Autres flux (modèle de référence) - ligne complémentaire 103', NULL, NULL, 'F60040103', 'F60041103', '4', 'LIBRE', 0, 0, 103, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040104', 'Autres flux (modèle de référence) - ligne complémentaire 104', NULL, NULL, 'F60040104', 'F60041104', '4', 'LIBRE', 0, 0, 104, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040105', 'Autres flux (modèle de référence) - ligne complémentaire 105', NULL, NULL, 'F60040105', 'F60041105', '4', 'LIBRE', 0, 0, 105, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040106', 'Autres flux (modèle de référence) - ligne complémentaire 106', NULL, NULL, 'F60040106', 'F60041106', '4', 'LIBRE', 0, 0, 106, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040107', 'Autres flux (modèle de référence) - ligne complémentaire 107', NULL, NULL, 'F60040107', 'F60041107', '4', 'LIBRE', 0, 0, 107, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040108', 'Autres flux (modèle de référence) - ligne complémentaire 108', NULL, NULL, 'F60040108', 'F60041108', '4', 'LIBRE', 0, 0, 108, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040109', 'Autres flux (modèle de référence) - ligne complémentaire 109', NULL, NULL, 'F60040109', 'F60041109', '4', 'LIBRE', 0, 0, 109, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040110', 'Autres flux (modèle de référence) - ligne complémentaire 110', NULL, NULL, 'F60040110', 'F60041110', '4', 'LIBRE', 0, 0, 110, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040111', 'Autres flux (modèle de référence) - ligne complémentaire 111', NULL, NULL, 'F60040111', 'F60041111', '4', 'LIBRE', 0, 0, 111, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040112', 'Autres flux (modèle de référence) - ligne complémentaire 112', NULL, NULL, 'F60040112', 'F60041112', '4', 'LIBRE', 0, 0, 112, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040113', 'Autres flux (modèle de référence) - ligne complémentaire 113', NULL, NULL, 'F60040113', 'F60041113', '4', 'LIBRE', 0, 0, 113, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040114', 'Autres flux (modèle de référence) - ligne complémentaire 114', NULL, NULL, 'F60040114', 'F60041114', '4', 'LIBRE', 0, 0, 114, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040115', 'Autres flux (modèle de référence) - ligne complémentaire 115', NULL, NULL, 'F60040115', 'F60041115', '4', 'LIBRE', 0, 0, 115, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040116', 'Autres flux (modèle de référence) - ligne complémentaire 116', NULL, NULL, 'F60040116', 'F60041116', '4', 'LIBRE', 0, 0, 116, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6004-REF', 'F60040117', 'Autres flux (modèle de référence) - ligne complémentaire 117', NULL, NULL, 'F60040117', 'F60041117', '4', 'LIBRE', 0, 0, 117, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);

-- F6005: 107 lines
INSERT INTO _000_LIASSE_ENREGISTREMENTS (OBJ_CAHIER, OBJ_LIASSE, OBJ_CODE_ENREGISTREMENT, OBJ_DESCRIPTION, OBJ_CODE_ENREGISTREMENT_BRUT_N, OBJ_CODE_ENREGISTREMENT_AMORT_N, OBJ_CODE_ENREGISTREMENT_NET_N, OBJ_CODE_ENREGISTREMENT_NET_N_1, OBJ_NIVEAU, OBJ_TYPE, OBJ_AFFECTABLE, OBJ_CALCULABLE, OBJ_ORDRE, OBJ_NB_MEMBRES, OBJ_MEMBRE_01, OBJ_MEMBRE_02, OBJ_MEMBRE_03, OBJ_MEMBRE_04, OBJ_MEMBRE_05, OBJ_MEMBRE_06, OBJ_MEMBRE_07, OBJ_MEMBRE_08, OBJ_MEMBRE_09, OBJ_MEMBRE_10, OBJ_MEMBRE_11, OBJ_MEMBRE_12, OBJ_NOTE) VALUES
('C2016', 'F6005', 'F60050000', 'Identification : catégorie et forme juridique du déclarant', NULL, NULL, 'F60050000', 'F60051000', '1', 'ENTETE', 0, 0, 1, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050001', 'Résultat comptable : sens (bénéfice ou perte)', NULL, NULL, 'F60050001', 'F60051001', '1', 'ENTETE', 0, 0, 2, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050002', 'Résultat net comptable', NULL, NULL, 'F60050002', 'F60051002', '1', 'RESULTAT', 0, 0, 3, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050003', 'Quote-part des frais de siège non déductible', NULL, NULL, 'F60050003', 'F60051003', '3', 'DETAIL', 0, 0, 4, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050004', 'Amendes et pénalités non déductibles', NULL, NULL, 'F60050004', 'F60051004', '3', 'DETAIL', 0, 0, 5, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050005', 'Dons et subventions excédant la limite déductible', NULL, NULL, 'F60050005', 'F60051005', '3', 'DETAIL', 0, 0, 6, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050006', 'Charges somptuaires et cadeaux non déductibles', NULL, NULL, 'F60050006', 'F60051006', '3', 'DETAIL', 0, 0, 7, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050007', 'Impôt sur les sociétés comptabilisé en charges', NULL, NULL, 'F60050007', 'F60051007', '3', 'DETAIL', 0, 0, 8, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050008', 'Provisions non déductibles', NULL, NULL, 'F60050008', 'F60051008', '3', 'DETAIL', 0, 0, 9, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050009', 'Amortissements excédentaires des véhicules de tourisme', NULL, NULL, 'F60050009', 'F60051009', '3', 'DETAIL', 0, 0, 10, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050010', 'Intérêts excédentaires des comptes courants d''associés', NULL, NULL, 'F60050010', 'F60051010', '3', 'DETAIL', 0, 0, 11, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050011', 'Pertes de change non réalisées', NULL, NULL, 'F60050011', 'F60051011', '3', 'DETAIL', 0, 0, 12, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050012', 'Charges relatives aux exercices antérieurs', NULL, NULL, 'F60050012', 'F60051012', '3', 'DETAIL', 0, 0, 13, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050013', 'Moins-values de cession non déductibles', NULL, NULL, 'F60050013', 'F60051013', '3', 'DETAIL', 0, 0, 14, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050014', 'Jetons de présence non déductibles', NULL, NULL, 'F60050014', 'F60051014', '3', 'DETAIL', 0, 0, 15, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050015', 'Autres réintégrations - ligne 15', NULL, NULL, 'F60050015', 'F60051015', '3', 'DETAIL', 0, 0, 16, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050016', 'Autres réintégrations - ligne 16', NULL, NULL, 'F60050016', 'F60051016', '3', 'DETAIL', 0, 0, 17, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050017', 'Autres réintégrations - ligne 17', NULL, NULL, 'F60050017', 'F60051017', '3', 'DETAIL', 0, 0, 18, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050018', 'Autres réintégrations - ligne 18', NULL, NULL, 'F60050018', 'F60051018', '3', 'DETAIL', 0, 0, 19, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050019', 'Autres réintégrations - ligne 19', NULL, NULL, 'F60050019', 'F60051019', '3', 'DETAIL', 0, 0, 20, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050020', 'Autres réintégrations - ligne 20', NULL, NULL, 'F60050020', 'F60051020', '3', 'DETAIL', 0, 0, 21, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050021', 'Autres réintégrations - ligne 21', NULL, NULL, 'F60050021', 'F60051021', '3', 'DETAIL', 0, 0, 22, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050022', 'Autres réintégrations - ligne 22', NULL, NULL, 'F60050022', 'F60051022', '3', 'DETAIL', 0, 0, 23, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050023', 'Autres réintégrations - ligne 23', NULL, NULL, 'F60050023', 'F60051023', '3', 'DETAIL', 0, 0, 24, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050024', 'Autres réintégrations - ligne 24', NULL, NULL, 'F60050024', 'F60051024', '3', 'DETAIL', 0, 0, 25, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050025', 'Autres réintégrations - ligne 25', NULL, NULL, 'F60050025', 'F60051025', '3', 'DETAIL', 0, 0, 26, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050026', 'Autres réintégrations - ligne 26', NULL, NULL, 'F60050026', 'F60051026', '3', 'DETAIL', 0, 0, 27, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050027', 'Autres réintégrations - ligne 27', NULL, NULL, 'F60050027', 'F60051027', '3', 'DETAIL', 0, 0, 28, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050028', 'Autres réintégrations - ligne 28', NULL, NULL, 'F60050028', 'F60051028', '3', 'DETAIL', 0, 0, 29, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050029', 'Autres réintégrations - ligne 29', NULL, NULL, 'F60050029', 'F60051029', '3', 'DETAIL', 0, 0, 30, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050030', 'Autres réintégrations - ligne 30', NULL, NULL, 'F60050030', 'F60051030', '3', 'DETAIL', 0, 0, 31, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050031', 'Autres réintégrations - ligne 31', NULL, NULL, 'F60050031', 'F60051031', '3', 'DETAIL', 0, 0, 32, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050032', 'Autres réintégrations - ligne 32', NULL, NULL, 'F60050032', 'F60051032', '3', 'DETAIL', 0, 0, 33, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050033', 'Autres réintégrations - ligne 33', NULL, NULL, 'F60050033', 'F60051033', '3', 'DETAIL', 0, 0, 34, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050034', 'Autres réintégrations - ligne 34', NULL, NULL, 'F60050034', 'F60051034', '3', 'DETAIL', 0, 0, 35, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050035', 'Autres réintégrations - ligne 35', NULL, NULL, 'F60050035', 'F60051035', '3', 'DETAIL', 0, 0, 36, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050036', 'Autres réintégrations - ligne 36', NULL, NULL, 'F60050036', 'F60051036', '3', 'DETAIL', 0, 0, 37, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050037', 'Autres réintégrations - ligne 37', NULL, NULL, 'F60050037', 'F60051037', '3', 'DETAIL', 0, 0, 38, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050038', 'Autres réintégrations - ligne 38', NULL, NULL, 'F60050038', 'F60051038', '3', 'DETAIL', 0, 0, 39, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050039', 'Autres réintégrations - ligne 39', NULL, NULL, 'F60050039', 'F60051039', '3', 'DETAIL', 0, 0, 40, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050040', 'Autres réintégrations - ligne 40', NULL, NULL, 'F60050040', 'F60051040', '3', 'DETAIL', 0, 0, 41, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050041', 'Autres réintégrations - ligne 41', NULL, NULL, 'F60050041', 'F60051041', '3', 'DETAIL', 0, 0, 42, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050042', 'Autres réintégrations - ligne 42', NULL, NULL, 'F60050042', 'F60051042', '3', 'DETAIL', 0, 0, 43, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050043', 'Autres réintégrations - ligne 43', NULL, NULL, 'F60050043', 'F60051043', '3', 'DETAIL', 0, 0, 44, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050044', 'Autres réintégrations - ligne 44', NULL, NULL, 'F60050044', 'F60051044', '3', 'DETAIL', 0, 0, 45, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050045', 'Total des réintégrations', NULL, NULL, 'F60050045', 'F60051045', '2', 'TOTAL', 0, 0, 46, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050046', 'Produits des participations (dividendes)', NULL, NULL, 'F60050046', 'F60051046', '3', 'DETAIL', 0, 0, 47, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050047', 'Gains de change non réalisés', NULL, NULL, 'F60050047', 'F60051047', '3', 'DETAIL', 0, 0, 48, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050048', 'Reprises sur provisions réintégrées antérieurement', NULL, NULL, 'F60050048', 'F60051048', '3', 'DETAIL', 0, 0, 49, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050049', 'Plus-values de cession réinvesties', NULL, NULL, 'F60050049', 'F60051049', '3', 'DETAIL', 0, 0, 50, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050050', 'Quote-part des produits déjà imposés', NULL, NULL, 'F60050050', 'F60051050', '3', 'DETAIL', 0, 0, 51, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050051', 'Subventions d''exploitation non imposables', NULL, NULL, 'F60050051', 'F60051051', '3', 'DETAIL', 0, 0, 52, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050052', 'Intérêts des dépôts exonérés', NULL, NULL, 'F60050052', 'F60051052', '3', 'DETAIL', 0, 0, 53, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050053', 'Autres déductions', NULL, NULL, 'F60050053', 'F60051053', '3', 'DETAIL', 0, 0, 54, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050054', 'Total des déductions', NULL, NULL, 'F60050054', 'F60051054', '2', 'TOTAL', 0, 1, 55, 8, 'F60050046', 'F60050047', 'F60050048', 'F60050049', 'F60050050', 'F60050051', 'F60050052', 'F60050053', NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050055', 'Résultat fiscal avant déduction des provisions', NULL, NULL, 'F60050055', 'F60051055', '1', 'RESULTAT', 0, 1, 56, 3, 'F60050002', 'F60050045', '-F60050054', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050056', 'Provisions pour créances douteuses', NULL, NULL, 'F60050056', 'F60051056', '3', 'DETAIL', 0, 0, 57, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050057', 'Provisions pour dépréciation des stocks', NULL, NULL, 'F60050057', 'F60051057', '3', 'DETAIL', 0, 0, 58, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050058', 'Provisions pour dépréciation des actions cotées', NULL, NULL, 'F60050058', 'F60051058', '3', 'DETAIL', 0, 0, 59, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050059', 'Provisions pour risques de l''activité', NULL, NULL, 'F60050059', 'F60051059', '3', 'DETAIL', 0, 0, 60, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050060', 'Provisions pour dépréciation des immobilisations', NULL, NULL, 'F60050060', 'F60051060', '3', 'DETAIL', 0, 0, 61, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050061', 'Autres provisions déductibles', NULL, NULL, 'F60050061', 'F60051061', '3', 'DETAIL', 0, 0, 62, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050062', 'Total des provisions déductibles', NULL, NULL, 'F60050062', 'F60051062', '2', 'TOTAL', 0, 1, 63, 6, 'F60050056', 'F60050057', 'F60050058', 'F60050059', 'F60050060', 'F60050061', NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050063', 'Résultat fiscal après déduction des provisions', NULL, NULL, 'F60050063', 'F60051063', '1', 'RESULTAT', 0, 1, 64, 2, 'F60050055', '-F60050062', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050064', 'Réintégration des amortissements de l''exercice', NULL, NULL, 'F60050064', 'F60051064', '3', 'DETAIL', 0, 0, 65, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050065', 'Déduction des amortissements de l''exercice', NULL, NULL, 'F60050065', 'F60051065', '3', 'DETAIL', 0, 0, 66, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050066', 'Déficits reportés imputables', NULL, NULL, 'F60050066', 'F60051066', '3', 'DETAIL', 0, 0, 67, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050067', 'Amortissements différés en période déficitaire', NULL, NULL, 'F60050067', 'F60051067', '3', 'DETAIL', 0, 0, 68, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050068', 'Déduction au titre des bénéfices réinvestis - ligne 68', NULL, NULL, 'F60050068', 'F60051068', '3', 'DETAIL', 0, 0, 69, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050069', 'Déduction au titre des bénéfices réinvestis - ligne 69', NULL, NULL, 'F60050069', 'F60051069', '3', 'DETAIL', 0, 0, 70, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050070', 'Déduction au titre des bénéfices réinvestis - ligne 70', NULL, NULL, 'F60050070', 'F60051070', '3', 'DETAIL', 0, 0, 71, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050071', 'Déduction au titre des bénéfices réinvestis - ligne 71', NULL, NULL, 'F60050071', 'F60051071', '3', 'DETAIL', 0, 0, 72, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050072', 'Déduction au titre des bénéfices réinvestis - ligne 72', NULL, NULL, 'F60050072', 'F60051072', '3', 'DETAIL', 0, 0, 73, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050073', 'Déduction au titre des bénéfices réinvestis - ligne 73', NULL, NULL, 'F60050073', 'F60051073', '3', 'DETAIL', 0, 0, 74, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050074', 'Déduction au titre des bénéfices réinvestis - ligne 74', NULL, NULL, 'F60050074', 'F60051074', '3', 'DETAIL', 0, 0, 75, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050075', 'Déduction au titre des bénéfices réinvestis - ligne 75', NULL, NULL, 'F60050075', 'F60051075', '3', 'DETAIL', 0, 0, 76, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050076', 'Déduction au titre des bénéfices réinvestis - ligne 76', NULL, NULL, 'F60050076', 'F60051076', '3', 'DETAIL', 0, 0, 77, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050077', 'Déduction au titre des bénéfices réinvestis - ligne 77', NULL, NULL, 'F60050077', 'F60051077', '3', 'DETAIL', 0, 0, 78, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050078', 'Déduction au titre des bénéfices réinvestis - ligne 78', NULL, NULL, 'F60050078', 'F60051078', '3', 'DETAIL', 0, 0, 79, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050079', 'Déduction au titre des bénéfices réinvestis - ligne 79', NULL, NULL, 'F60050079', 'F60051079', '3', 'DETAIL', 0, 0, 80, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050080', 'Déduction au titre des bénéfices réinvestis - ligne 80', NULL, NULL, 'F60050080', 'F60051080', '3', 'DETAIL', 0, 0, 81, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050081', 'Déduction au titre des bénéfices réinvestis - ligne 81', NULL, NULL, 'F60050081', 'F60051081', '3', 'DETAIL', 0, 0, 82, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050082', 'Déduction au titre des bénéfices réinvestis - ligne 82', NULL, NULL, 'F60050082', 'F60051082', '3', 'DETAIL', 0, 0, 83, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050083', 'Déduction au titre des bénéfices réinvestis - ligne 83', NULL, NULL, 'F60050083', 'F60051083', '3', 'DETAIL', 0, 0, 84, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050084', 'Déduction au titre des bénéfices réinvestis - ligne 84', NULL, NULL, 'F60050084', 'F60051084', '3', 'DETAIL', 0, 0, 85, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050085', 'Déduction au titre des bénéfices réinvestis - ligne 85', NULL, NULL, 'F60050085', 'F60051085', '3', 'DETAIL', 0, 0, 86, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050086', 'Déduction au titre des bénéfices réinvestis - ligne 86', NULL, NULL, 'F60050086', 'F60051086', '3', 'DETAIL', 0, 0, 87, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050087', 'Déduction au titre des bénéfices réinvestis - ligne 87', NULL, NULL, 'F60050087', 'F60051087', '3', 'DETAIL', 0, 0, 88, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050088', 'Déduction au titre des bénéfices réinvestis - ligne 88', NULL, NULL, 'F60050088', 'F60051088', '3', 'DETAIL', 0, 0, 89, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050089', 'Déduction au titre des bénéfices réinvestis - ligne 89', NULL, NULL, 'F60050089', 'F60051089', '3', 'DETAIL', 0, 0, 90, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050090', 'Déduction au titre des bénéfices réinvestis - ligne 90', NULL, NULL, 'F60050090', 'F60051090', '3', 'DETAIL', 0, 0, 91, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050091', 'Déduction au titre des bénéfices réinvestis - ligne 91', NULL, NULL, 'F60050091', 'F60051091', '3', 'DETAIL', 0, 0, 92, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050092', 'Déduction au titre des bénéfices réinvestis - ligne 92', NULL, NULL, 'F60050092', 'F60051092', '3', 'DETAIL', 0, 0, 93, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050093', 'Déduction au titre des bénéfices réinvestis - ligne 93', NULL, NULL, 'F60050093', 'F60051093', '3', 'DETAIL', 0, 0, 94, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050094', 'Déduction au titre des bénéfices réinvestis - ligne 94', NULL, NULL, 'F60050094', 'F60051094', '3', 'DETAIL', 0, 0, 95, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050095', 'Déduction au titre des bénéfices réinvestis - ligne 95', NULL, NULL, 'F60050095', 'F60051095', '3', 'DETAIL', 0, 0, 96, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050096', 'Déduction au titre des bénéfices réinvestis - ligne 96', NULL, NULL, 'F60050096', 'F60051096', '3', 'DETAIL', 0, 0, 97, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050097', 'Déduction au titre des bénéfices réinvestis - ligne 97', NULL, NULL, 'F60050097', 'F60051097', '3', 'DETAIL', 0, 0, 98, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050098', 'Résultat fiscal après déductions communes', NULL, NULL, 'F60050098', 'F60051098', '1', 'RESULTAT', 0, 0, 99, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050099', 'Déduction des revenus d''exportation', NULL, NULL, 'F60050099', 'F60051099', '3', 'DETAIL', 0, 0, 100, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050100', 'Déduction au titre du développement régional', NULL, NULL, 'F60050100', 'F60051100', '3', 'DETAIL', 0, 0, 101, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050101', 'Autres déductions spécifiques', NULL, NULL, 'F60050101', 'F60051101', '3', 'DETAIL', 0, 0, 102, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050102', 'Résultat fiscal imposable', NULL, NULL, 'F60050102', 'F60051102', '1', 'RESULTAT', 0, 1, 103, 4, 'F60050098', '-F60050099', '-F60050100', '-F60050101', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050103', 'Impôt sur les sociétés dû', NULL, NULL, 'F60050103', 'F60051103', '2', 'DETAIL', 0, 0, 104, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050104', 'Minimum d''impôt', NULL, NULL, 'F60050104', 'F60051104', '2', 'DETAIL', 0, 0, 105, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050105', 'Acomptes provisionnels payés', NULL, NULL, 'F60050105', 'F60051105', '2', 'DETAIL', 0, 0, 106, 0, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
('C2016', 'F6005', 'F60050106', 'Impôt à payer ou crédit d''impôt', NULL, NULL, 'F60050106', 'F60051106', '1', 'RESULTAT', 0, 1, 107, 2, 'F60050103', '-F60050105', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL);

-- ---------------------------------------------------------------------------------------------
-- Seed rows. Model D000 is the editor's model: locked (non-deletable, non-modifiable); its data is
-- kept as a pseudo-dossier D000 / exercice 2019 / declaration DECL-2019-01, the keys the code
-- hard-codes as copy source. Booleans are stored 0/1 (as Mono.Data.Sqlite writes them).

INSERT INTO _007_MODELES (MODELES_ID, MODELES_LIBELLE, MODELES_NON_SUPPRIMABLE, MODELES_NON_MODIFIABLE)
VALUES ('D000', 'Modèle de l''éditeur (par défaut)', 1, 1);

INSERT INTO _007_INFOS_COMPLEM (IC_STE_ID, IC_STE_CAPITAL, IC_STE_REGIME, IC_STE_EFFECTIF_MOYEN,
    IC_STE_CREE_LE, IC_STE_ACTIVITE_LE, IC_STE_DESCRIPTION_TEXTE, IC_STE_REFERENTIEL_TEXTE,
    IC_STE_BASES_MESURES, IC_STE_IMG1_IMG, IC_STE_IMG1_LEGEND, IC_STE_IMG1_SUPPRIMER,
    IC_STE_IMG2_IMG, IC_STE_IMG2_LEGEND, IC_STE_IMG2_SUPPRIMER)
VALUES ('D000', 0, '', '', '', '', '',
    'Les états financiers de la société sont élaborés et présentés conformément aux dispositions du système comptable des entreprises, et notamment au cadre conceptuel et aux normes comptables générales en vigueur. Ils comprennent le bilan, l''état de résultat, l''état des flux de trésorerie et les notes aux états financiers.',
    'Les états financiers sont établis selon la convention du coût historique. Les bases de mesure et les principes comptables pertinents appliqués par la société pour l''élaboration de ses états financiers sont résumés ci-après.',
    NULL, '', 1, NULL, '', 1);

INSERT INTO _007_NOTES_PRINCIP (NOTE_PRIN_STE, NOTE_PRIN_EXE, NOTE_PRIN_DEC, NOTE_PRIN_ID, NOTE_PRIN_NUMEROT,
    NOTE_PRIN_TITRE, NOTE_PRIN_TEXTE, NOTE_PRIN_NIVEAU, NOTE_PRIN_IMG, NOTE_PRIN_IMG_LEGEND,
    NOTE_PRIN_IMG_SUPPRIMER, NOTE_PRIN_SOMMEIL) VALUES
('D000', '2019', 'DECL-2019-01', '001', '3.1', 'Convention du coût historique',
 'Les éléments d''actif et de passif sont comptabilisés à leur coût historique, sans tenir compte des effets de l''inflation.', '1', NULL, '', 1, 0),
('D000', '2019', 'DECL-2019-01', '002', '3.2', 'Immobilisations et amortissements',
 'Les immobilisations sont comptabilisées à leur coût d''acquisition hors taxes récupérables. Elles sont amorties selon le mode linéaire sur leur durée d''utilisation estimée.', '1', NULL, '', 1, 0),
('D000', '2019', 'DECL-2019-01', '003', '3.2.1', 'Taux d''amortissement',
 'Les taux d''amortissement pratiqués sont les suivants : constructions 5 %, matériel et outillage 10 %, matériel de transport 20 %, mobilier et matériel de bureau 10 %, matériel informatique 15 %.', '2', NULL, '', 1, 0),
('D000', '2019', 'DECL-2019-01', '004', '3.3', 'Stocks',
 'Les stocks sont évalués au plus faible du coût et de la valeur de réalisation nette. Le coût est déterminé selon la méthode du coût moyen pondéré.', '1', NULL, '', 1, 0),
('D000', '2019', 'DECL-2019-01', '005', '3.4', 'Créances clients',
 'Les créances sont comptabilisées à leur valeur nominale. Une provision pour dépréciation est constituée lorsque leur recouvrement est jugé incertain.', '1', NULL, '', 1, 0),
('D000', '2019', 'DECL-2019-01', '006', '3.5', 'Revenus',
 'Les revenus sont comptabilisés lorsque les risques et avantages inhérents à la propriété des biens sont transférés à l''acheteur ou lorsque le service est rendu.', '1', NULL, '', 1, 0),
('D000', '2019', 'DECL-2019-01', '007', '3.6', 'Impôt sur les bénéfices',
 'La charge d''impôt de l''exercice correspond à l''impôt exigible calculé selon la législation fiscale en vigueur.', '1', NULL, '', 1, 0);

INSERT INTO _000_ID_NOTES (NOTE_ID, NOTE_TITRE, NOTE_MOD_ID) VALUES
('04', 'Immobilisations incorporelles', 'D000'),
('05', 'Immobilisations corporelles', 'D000'),
('06', 'Immobilisations financières', 'D000'),
('07', 'Autres actifs non courants', 'D000'),
('08', 'Stocks', 'D000'),
('09', 'Clients et comptes rattachés', 'D000'),
('10', 'Autres actifs courants', 'D000'),
('11', 'Placements et autres actifs financiers', 'D000'),
('12', 'Liquidités et équivalents de liquidités', 'D000'),
('13', 'Capitaux propres', 'D000'),
('14', 'Emprunts', 'D000'),
('15', 'Provisions', 'D000'),
('16', 'Fournisseurs et comptes rattachés', 'D000'),
('17', 'Autres passifs courants', 'D000'),
('18', 'Concours bancaires et autres passifs financiers', 'D000'),
('19', 'Revenus', 'D000'),
('20', 'Achats d''approvisionnements consommés', 'D000'),
('21', 'Charges de personnel', 'D000'),
('22', 'Dotations aux amortissements et aux provisions', 'D000'),
('23', 'Autres charges d''exploitation', 'D000'),
('24', 'Charges financières nettes', 'D000'),
('25', 'Impôt sur les bénéfices', 'D000');

INSERT INTO _007_DECLAR_NOTES (DEC_NOTE_STE_ID, DEC_NOTE_EXERC, DEC_NOTE_DECL, DEC_NOTE_NOTE_ID,
    DEC_NOTE_TXT_BEFORE, DEC_NOTE_TXT_AFTER, DEC_NOTE_IMG1_AFTER, DEC_NOTE_IMG1_LEGEND,
    DEC_NOTE_IMG1_SUPPRIMER, DEC_NOTE_IMG2_AFTER, DEC_NOTE_IMG2_LEGEND, DEC_NOTE_IMG2_SUPPRIMER) VALUES
('D000', '2019', 'DECL-2019-01', '04', 'Les immobilisations incorporelles s''analysent comme suit :', 'Elles sont amorties selon le mode linéaire.', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '05', 'Les immobilisations corporelles s''analysent comme suit :', 'Elles sont amorties selon le mode linéaire aux taux indiqués à la note 3.', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '06', 'Les immobilisations financières se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '07', 'Les autres actifs non courants se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '08', 'Les stocks s''analysent comme suit :', 'Les stocks sont évalués selon la méthode du coût moyen pondéré.', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '09', 'Le poste clients et comptes rattachés s''analyse comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '10', 'Les autres actifs courants s''analysent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '11', 'Les placements et autres actifs financiers se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '12', 'Les liquidités et équivalents de liquidités se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '13', 'Les capitaux propres s''analysent comme suit :', 'Le tableau de variation des capitaux propres est présenté en annexe.', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '14', 'Les emprunts se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '15', 'Les provisions se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '16', 'Le poste fournisseurs et comptes rattachés s''analyse comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '17', 'Les autres passifs courants s''analysent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '18', 'Les concours bancaires et autres passifs financiers se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '19', 'Les revenus de l''exercice s''analysent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '20', 'Les achats d''approvisionnements consommés se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '21', 'Les charges de personnel se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '22', 'Les dotations aux amortissements et aux provisions s''analysent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '23', 'Les autres charges d''exploitation se détaillent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '24', 'Les charges financières nettes s''analysent comme suit :', '', NULL, '', 1, NULL, '', 1),
('D000', '2019', 'DECL-2019-01', '25', 'L''impôt sur les bénéfices de l''exercice se détaille comme suit :', '', NULL, '', 1, NULL, '', 1);
