-- las.template: the empty register that nw_activa copies to <name>.las.
-- Built after Build by the MaakLasTemplate target in mitaro.vbproj (sqlite3 las.template < las.template.sql).
-- Column order matters where the code reads by index: activa follows the grid of F_activa
-- (0 id ... 29 ingebruik_c, then aantekening, factuur, kenmerk1, kenmerk2); opmerkingen and grtbk
-- follow their select * grids. Investering, Ingebruik and ingebruik_c are dates; Dd_desinvest,
-- afsdatum and the year fields are text, as the SQL compares them. Text compares without regard to
-- case, as in Jet. Numbers default to 0.

CREATE TABLE activa (
    id            INTEGER PRIMARY KEY AUTOINCREMENT,
    gb_gw         TEXT COLLATE NOCASE,
    Groep         TEXT COLLATE NOCASE,
    Middel        TEXT COLLATE NOCASE,
    gebouw        INTEGER,
    Investering   DATETIME,
    Ingebruik     DATETIME,
    Aanschaf      DOUBLE DEFAULT 0,
    Afschperc     DOUBLE DEFAULT 0,
    syrinex_p_c   DOUBLE DEFAULT 0,
    Herinvres     DOUBLE DEFAULT 0,
    Restwrd       DOUBLE DEFAULT 0,
    rw_c          DOUBLE DEFAULT 0,
    Dd_desinvest  TEXT COLLATE NOCASE,
    Bedragdesinv  DOUBLE DEFAULT 0,
    filter        TEXT COLLATE NOCASE,
    cum_syrinex   DOUBLE DEFAULT 0,
    cum_syrinex_c DOUBLE DEFAULT 0,
    syrinex       DOUBLE DEFAULT 0,
    syrinex_c     DOUBLE DEFAULT 0,
    syrinex_bak   DOUBLE DEFAULT 0,
    syrinex_bak_c DOUBLE DEFAULT 0,
    afsperc_nw    DOUBLE DEFAULT 0,
    bw31122006    DOUBLE DEFAULT 0,
    woz_cor       DOUBLE DEFAULT 0,
    fc            TEXT COLLATE NOCASE,
    wozwaarde     DOUBLE DEFAULT 0,
    ondergrond    INTEGER DEFAULT 0,
    belegging     TEXT COLLATE NOCASE,
    ingebruik_c   DATETIME,
    aantekening   TEXT COLLATE NOCASE,
    factuur       TEXT COLLATE NOCASE,
    kenmerk1      TEXT COLLATE NOCASE,
    kenmerk2      TEXT COLLATE NOCASE
);

-- One row, Id = 1, read with "where id = 1" and by row 0 of the grids; nw_activa fills it.
CREATE TABLE NAW (
    Id          INTEGER PRIMARY KEY AUTOINCREMENT,
    Nummer      INTEGER DEFAULT 0,
    vlgnr       INTEGER DEFAULT 0,
    Naam        TEXT COLLATE NOCASE,
    Adres       TEXT COLLATE NOCASE,
    Postcode    TEXT COLLATE NOCASE,
    Woonplaats  TEXT COLLATE NOCASE,
    jaar        TEXT COLLATE NOCASE,
    afsdatum    TEXT COLLATE NOCASE,
    vj_jaar     TEXT COLLATE NOCASE,
    commercieel TEXT COLLATE NOCASE,
    methode     TEXT COLLATE NOCASE,
    importjaar  TEXT COLLATE NOCASE,
    boekjaar1   TEXT COLLATE NOCASE,
    heeljaar    TEXT COLLATE NOCASE,
    vpb         TEXT COLLATE NOCASE,
    kenmerk1    TEXT COLLATE NOCASE,
    kenmerk2    TEXT COLLATE NOCASE,
    dagboek     TEXT COLLATE NOCASE
);
-- vj_jaar '0': no previous year to return to; importjaar '0': nothing imported; commercieel 'f';
-- heeljaar '0': the first year is depreciated by days held. vpb stays empty, so the first
-- calculation from 2019 asks for it.
INSERT INTO NAW (Id, Nummer, vlgnr, vj_jaar, commercieel, importjaar, heeljaar)
    VALUES (1, 0, 0, '0', 'f', '0', '0');

CREATE TABLE Woz (
    id           INTEGER PRIMARY KEY AUTOINCREMENT,
    Middel       INTEGER,
    woz          DOUBLE DEFAULT 0,
    jaar         TEXT COLLATE NOCASE,
    eigengebruik TEXT COLLATE NOCASE,
    Waarde_grond INTEGER DEFAULT 0
);

CREATE TABLE opmerkingen (
    id       INTEGER PRIMARY KEY AUTOINCREMENT,
    activaid INTEGER,
    jaar     TEXT COLLATE NOCASE,
    opm      TEXT COLLATE NOCASE,
    soort    TEXT COLLATE NOCASE
);

CREATE TABLE grtbk (
    Id     INTEGER PRIMARY KEY AUTOINCREMENT,
    groep  TEXT COLLATE NOCASE,
    vw     TEXT COLLATE NOCASE,
    vwoms  TEXT COLLATE NOCASE,
    bal    TEXT COLLATE NOCASE,
    baloms TEXT COLLATE NOCASE
);

CREATE TABLE edoc (
    ID           INTEGER PRIMARY KEY AUTOINCREMENT,
    activumnr    INTEGER,
    beschrijving TEXT COLLATE NOCASE,
    bestandsnaam TEXT COLLATE NOCASE,
    bestand      BLOB
);

CREATE TABLE log (
    activaid  INTEGER,
    activaoms TEXT COLLATE NOCASE,
    boekjaar  TEXT COLLATE NOCASE,
    gebruiker TEXT COLLATE NOCASE,
    datum     TEXT COLLATE NOCASE,
    veld      TEXT COLLATE NOCASE,
    oud       TEXT COLLATE NOCASE,
    nieuw     TEXT COLLATE NOCASE
);

CREATE TABLE activa_groep (
    id    INTEGER PRIMARY KEY AUTOINCREMENT,
    groep TEXT COLLATE NOCASE
);
