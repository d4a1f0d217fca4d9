-- Tables behind the package verification page (MariaDB).
CREATE TABLE IF NOT EXISTS hospital (
    mh_code VARCHAR(10) PRIMARY KEY,
    mh_name VARCHAR(100) NOT NULL,
    mh_decimal INT NOT NULL DEFAULT 2
);
CREATE TABLE IF NOT EXISTS patient (
    pt_no VARCHAR(10) PRIMARY KEY,
    sac_alias VARCHAR(10) NOT NULL DEFAULT '',
    ptc_ptname VARCHAR(60) NOT NULL,
    ptd_dob DATE NOT NULL,
    ptc_sex CHAR(1) NOT NULL,
    ptc_dead CHAR(1) NOT NULL DEFAULT 'N'
);
CREATE TABLE IF NOT EXISTS patientblock (
    pt_no VARCHAR(10) PRIMARY KEY,
    ptc_stop CHAR(1) NOT NULL DEFAULT 'Y',
    ptc_msg VARCHAR(200) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS pharmacydue (
    pt_no VARCHAR(10) NOT NULL,
    mh_code VARCHAR(10) NOT NULL,
    pdn_dueamt DECIMAL(12,2) NOT NULL
);
CREATE TABLE IF NOT EXISTS doctor (
    doc_code VARCHAR(10) PRIMARY KEY,
    doc_name VARCHAR(60) NOT NULL
);
CREATE TABLE IF NOT EXISTS procedures (
    pd_code VARCHAR(10) PRIMARY KEY,
    pdc_desc VARCHAR(100) NOT NULL
);
CREATE TABLE IF NOT EXISTS package (
    pkc_code VARCHAR(10) PRIMARY KEY,
    pkc_desc VARCHAR(100) NOT NULL
);
CREATE TABLE IF NOT EXISTS billmast (
    bm_no VARCHAR(20) PRIMARY KEY,
    pt_no VARCHAR(10) NOT NULL,
    mh_code VARCHAR(10) NOT NULL,
    bmd_date DATE NOT NULL
);
CREATE TABLE IF NOT EXISTS billpackage (
    bmc_slno INT AUTO_INCREMENT PRIMARY KEY,
    bm_no VARCHAR(20) NOT NULL,
    pkc_code VARCHAR(10) NOT NULL,
    bmn_netamt DECIMAL(12,2) NOT NULL
);
CREATE TABLE IF NOT EXISTS billprocedure (
    bmc_slno INT NOT NULL,
    bmc_cnt INT NOT NULL,
    pd_code VARCHAR(10) NOT NULL,
    doc_code VARCHAR(10),
    pkd_schdate DATE,
    pkc_status CHAR(1) NOT NULL DEFAULT 'P',
    pkc_billstatus CHAR(1) NOT NULL DEFAULT 'N',
    closed_uscode VARCHAR(20),
    closed_date DATETIME,
    closed_ip VARCHAR(45),
    mh_code VARCHAR(10),
    PRIMARY KEY (bmc_slno, bmc_cnt)
);
