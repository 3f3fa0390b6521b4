-- The hospital database's tables that the radiology appointment search reads, for PostgreSQL,
-- which stands in for the product's own database. The page's SQL is written for an Oracle-style
-- database: trunc of a date is given here, as PostgreSQL has none.
CREATE OR REPLACE FUNCTION trunc(timestamp) RETURNS date AS 'SELECT $1::date' LANGUAGE sql IMMUTABLE;

CREATE TABLE salutation (
    sacode varchar(10) PRIMARY KEY,
    saname varchar(20) NOT NULL,
    saalias varchar(10)
);

CREATE TABLE patient (
    pt_no varchar(20) PRIMARY KEY,
    pt_sacode varchar(10) REFERENCES salutation,
    ptc_name varchar(100) NOT NULL,
    ptc_sex char(1),
    ptc_dob date,
    ptc_mobile varchar(25),
    ptc_email varchar(70),
    ptc_address1 varchar(100),
    ptc_address2 varchar(100)
);

CREATE TABLE procedure_master (
    pd_code varchar(10) PRIMARY KEY,
    pdc_desc varchar(100) NOT NULL
);

CREATE TABLE machine (
    mc_code varchar(10) PRIMARY KEY,
    mc_name varchar(50) NOT NULL
);

CREATE TABLE doctor (
    doc_code varchar(10) PRIMARY KEY,
    doc_name varchar(100) NOT NULL
);

CREATE TABLE radio_booking (
    bk_slno serial PRIMARY KEY,
    bk_ptno varchar(20) NOT NULL REFERENCES patient,
    book_date timestamp NOT NULL,
    bk_pdcode varchar(10) REFERENCES procedure_master,
    bk_mccode varchar(10) REFERENCES machine,
    bk_doccode varchar(10) REFERENCES doctor,
    status varchar(20),
    remarks varchar(200)
);
