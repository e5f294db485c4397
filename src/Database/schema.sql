-- Tables of the Radiology Result Delivery page, in their plainest form.

-- Procedure groups, and the groups each user works on in a module (RAD for radiology).
CREATE TABLE PROCEDUREGROUP (
    PG_CODE   varchar(10) PRIMARY KEY,
    PGC_DESC  varchar(100) NOT NULL
);
CREATE TABLE USERPROCEDUREGROUP (
    US_CODE   varchar(20) NOT NULL,
    MODULE    varchar(10) NOT NULL,
    PG_CODE   varchar(10) NOT NULL REFERENCES PROCEDUREGROUP,
    PRIMARY KEY (US_CODE, MODULE, PG_CODE)
);

-- A head office's radiology outlet and its settings: the list's default back days, and Y or N
-- for whether an order must be accepted before its result is entered.
CREATE TABLE RADIOLOGYPARAMETER (
    HO_CODE          varchar(10) PRIMARY KEY,
    OUTLET_CODE      varchar(10) NOT NULL,
    BACKDAYS         integer NOT NULL,
    ORDERACCEPTANCE  char(1) NOT NULL
);

-- PTC_PTTYPE: VV is VVIP, VI is VIP.
CREATE TABLE PATIENT (
    PT_NO       varchar(20) PRIMARY KEY,
    PTC_NAME    varchar(100) NOT NULL,
    PTC_PTTYPE  varchar(2),
    PTD_DOB     date,
    PTC_SEX     varchar(10)
);

CREATE TABLE RADPROCEDURE (
    PD_CODE   varchar(10) PRIMARY KEY,
    PDC_DESC  varchar(100) NOT NULL,
    PG_CODE   varchar(10) NOT NULL REFERENCES PROCEDUREGROUP
);

CREATE TABLE FILM (
    FL_CODE   varchar(10) PRIMARY KEY,
    FLC_DESC  varchar(100) NOT NULL
);

-- A radiology bill line: BMC_SLNO is the bill, BMC_CNT its line, BM_NO the bill number.
CREATE TABLE BILLLINE (
    BMC_SLNO        integer NOT NULL,
    BMC_CNT         integer NOT NULL,
    BM_NO           varchar(20) NOT NULL,
    BMD_DATE        timestamp NOT NULL,
    PT_NO           varchar(20) NOT NULL REFERENCES PATIENT,
    PD_CODE         varchar(10) NOT NULL REFERENCES RADPROCEDURE,
    OUTLET_CODE     varchar(10) NOT NULL,
    BMC_IPOPIND     varchar(2) NOT NULL,
    BMC_ER          char(1) NOT NULL DEFAULT 'N',
    SRC_RADORDERNO  varchar(20),
    PRIMARY KEY (BMC_SLNO, BMC_CNT)
);

-- The films a bill line used.
CREATE TABLE BILLLINEFILM (
    BMC_SLNO  integer NOT NULL,
    BMC_CNT   integer NOT NULL,
    FL_CODE   varchar(10) NOT NULL REFERENCES FILM,
    FLN_USED  integer NOT NULL,
    PRIMARY KEY (BMC_SLNO, BMC_CNT, FL_CODE),
    FOREIGN KEY (BMC_SLNO, BMC_CNT) REFERENCES BILLLINE
);

-- Each handing over of a film's result; a re-delivery adds a row.
CREATE TABLE RESULTDELIVERY (
    RD_ID         serial PRIMARY KEY,
    BMC_SLNO      integer NOT NULL,
    BMC_CNT       integer NOT NULL,
    FL_CODE       varchar(10) NOT NULL,
    PT_NO         varchar(20) NOT NULL,
    PD_CODE       varchar(10) NOT NULL,
    DELIVEREDTO   varchar(100) NOT NULL,
    DELIVERYTIME  timestamp NOT NULL,
    US_CODE       varchar(20),
    FOREIGN KEY (BMC_SLNO, BMC_CNT, FL_CODE) REFERENCES BILLLINEFILM
);
