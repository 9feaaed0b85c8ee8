-- Stand-in for the ORCA receipt system's database, which can't be had here: the six tables that
-- the program reads, with only the columns that its SQL uses. Amounts are numeric, dates are
-- yyyymmdd text, and tbl_syunou_main.hkncombinum is text, as the search's SQL expects.
CREATE TABLE tbl_ptnum (
    hospnum integer NOT NULL,
    ptid bigint NOT NULL,
    ptnum text NOT NULL,
    PRIMARY KEY (hospnum, ptid)
);

CREATE TABLE tbl_ptinf (
    hospnum integer NOT NULL,
    ptid bigint NOT NULL,
    kananame text,
    name text,
    sex text,
    birthday text,
    home_post text,
    home_adrs text,
    home_banti text,
    PRIMARY KEY (hospnum, ptid)
);

CREATE TABLE tbl_pthkninf (
    hospnum integer NOT NULL,
    ptid bigint NOT NULL,
    hknid integer NOT NULL,
    hknjanum text,
    PRIMARY KEY (hospnum, ptid, hknid)
);

CREATE TABLE tbl_hkncombi (
    hospnum integer NOT NULL,
    ptid bigint NOT NULL,
    hkncombinum integer NOT NULL,
    hknid integer NOT NULL,
    syu_tanseidoname text,
    koh1_tanseidoname text,
    PRIMARY KEY (hospnum, ptid, hkncombinum)
);

CREATE TABLE tbl_syunou_main (
    hospnum integer NOT NULL,
    nyugaikbn text NOT NULL,
    ptid bigint NOT NULL,
    denpnum integer NOT NULL,
    hkncombinum text,
    denpjtikbn text,
    createkbn text,
    sryymd text,
    skystymd text,
    skyedymd text,
    hkntekkbn text,
    hkntekmoney numeric,
    koh_ftn numeric,
    jihi_total numeric,
    jihi_total_tax numeric,
    skymoney_tax_sai numeric,
    skymoney numeric,
    nyukin_total numeric,
    PRIMARY KEY (hospnum, nyugaikbn, ptid, denpnum)
);

CREATE TABLE tbl_syunou_nyuin (
    hospnum integer NOT NULL,
    nyugaikbn text NOT NULL,
    ptid bigint NOT NULL,
    denpnum integer NOT NULL,
    rmsagaku numeric,
    rmsagaku_tax_sai numeric,
    syuskj_ryoyohi numeric,
    syuskj_ftn numeric,
    ryoyohi_life numeric,
    PRIMARY KEY (hospnum, nyugaikbn, ptid, denpnum)
);
