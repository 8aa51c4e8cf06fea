-- The tables and columns that the Refund Request page reads, and the hospital settings row.
CREATE TABLE hospital (
    hon_decimal integer NOT NULL
);

CREATE TABLE patient (
    pt_no       varchar(10) PRIMARY KEY,
    ptc_ptname  varchar(100) NOT NULL,
    ptn_yearage integer,
    ptc_sex     char(1)
);

CREATE TABLE doctor (
    do_code  varchar(10) PRIMARY KEY,
    doc_name varchar(100) NOT NULL
);

CREATE TABLE outlet (
    ou_code  varchar(10) PRIMARY KEY,
    ouc_desc varchar(100) NOT NULL
);

CREATE TABLE billmast (
    bmc_slno             serial PRIMARY KEY,
    bm_no                varchar(6) NOT NULL,
    ho_code              varchar(10) NOT NULL,
    pt_no                varchar(10) NOT NULL REFERENCES patient,
    bmd_date             timestamp NOT NULL,
    bmc_billtype         varchar(10) NOT NULL,
    do_code              varchar(10) REFERENCES doctor,
    ou_code              varchar(10) REFERENCES outlet,
    bmc_cacr             char(1) NOT NULL,
    ip_no                varchar(10),
    bmn_netamt           numeric(12, 2) NOT NULL,
    bmn_patientcollected numeric(12, 2) NOT NULL DEFAULT 0
);

CREATE TABLE pharmacy_bill (
    pt_no       varchar(10) NOT NULL REFERENCES patient,
    ho_code     varchar(10) NOT NULL,
    phn_billamt numeric(12, 2) NOT NULL,
    phn_paidamt numeric(12, 2) NOT NULL DEFAULT 0
);

INSERT INTO hospital (hon_decimal) VALUES (2);
