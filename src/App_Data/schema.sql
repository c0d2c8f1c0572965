-- The store issues that a department receives, and their items.
CREATE TABLE IF NOT EXISTS store_issue (
    sin_no      varchar(20) PRIMARY KEY,
    sin_date    date NOT NULL,
    outlet      varchar(100),
    received_by varchar(100)
);

-- One row per item of an issue (itc_docno is the issue's sin_no); the department marks each
-- received, and damaged where it came so.
CREATE TABLE IF NOT EXISTS store_issue_item (
    itc_doctype varchar(10) NOT NULL,
    itc_docno   varchar(20) NOT NULL REFERENCES store_issue (sin_no),
    itc_slno    integer NOT NULL,
    it_code     varchar(20) NOT NULL,
    imc_slno    integer NOT NULL,
    itc_alias   varchar(50),
    itc_desc    varchar(200),
    mcc_desc    varchar(100),
    itc_batchno varchar(50),
    itd_expdate date,
    sin_qty     numeric(12, 2),
    loose_qty   numeric(12, 2),
    itn_mrp     numeric(12, 2),
    received    boolean NOT NULL DEFAULT false,
    damaged     boolean NOT NULL DEFAULT false,
    PRIMARY KEY (itc_doctype, itc_docno, itc_slno)
);
