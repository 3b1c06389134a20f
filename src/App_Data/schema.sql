-- Tables of the Sale and Tax Marking page: the masters it reads and the two markings it writes.
CREATE TABLE store_master (
    st_code varchar(10) PRIMARY KEY,
    psc_desc varchar(100) NOT NULL,
    psc_purchasetaxbased char(1) NOT NULL,  -- Y: tax based purchase posting, N: item category based
    psc_ptaxseperation char(1) NOT NULL     -- Y: purchase and tax post to separate account heads
);
CREATE TABLE account_master (
    nacc_code integer PRIMARY KEY,
    cacc_desc varchar(100) NOT NULL
);
CREATE TABLE item_category (
    mc_code varchar(10) PRIMARY KEY,
    mcc_desc varchar(100) NOT NULL
);
CREATE TABLE tax_master (
    tx_code varchar(10) PRIMARY KEY,
    txc_desc varchar(100) NOT NULL
);
CREATE TABLE store_category_marking (
    mh_code varchar(10) NOT NULL,
    st_code varchar(10) NOT NULL REFERENCES store_master,
    mc_code varchar(10) NOT NULL REFERENCES item_category,
    st_name varchar(100),
    st_acc integer REFERENCES account_master,
    stn_retac integer REFERENCES account_master,
    PRIMARY KEY (mh_code, st_code, mc_code)
);
CREATE TABLE store_tax_marking (
    mh_code varchar(10) NOT NULL,
    st_code varchar(10) NOT NULL REFERENCES store_master,
    tx_code varchar(10) NOT NULL REFERENCES tax_master,
    txc_desc varchar(100),
    nacc_codepurchase integer REFERENCES account_master,
    nacc_codepurchasecgst integer REFERENCES account_master,
    nacc_codepurchasesgst integer REFERENCES account_master,
    nacc_codepurchaseigst integer REFERENCES account_master,
    nacc_codepurchasecess integer REFERENCES account_master,
    nacc_codepurchaseret integer REFERENCES account_master,
    nacc_codepurchaseretcgst integer REFERENCES account_master,
    nacc_codepurchaseretsgst integer REFERENCES account_master,
    nacc_codepurchaseretigst integer REFERENCES account_master,
    nacc_codepurchaseretcess integer REFERENCES account_master,
    PRIMARY KEY (mh_code, st_code, tx_code)
);
