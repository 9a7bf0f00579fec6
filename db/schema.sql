-- Tables that the sale and VAT head marking page reads and writes.

CREATE TABLE head_office (
    mh_code varchar(10) PRIMARY KEY,
    pac_gst varchar(1) NOT NULL DEFAULT 'N'  -- 'Y': sales post tax-wise
);

CREATE TABLE store (
    st_code  varchar(10) PRIMARY KEY,
    psc_desc varchar(100) NOT NULL
);

CREATE TABLE account_master (
    nacc_code integer PRIMARY KEY,
    cacc_desc varchar(100) NOT NULL
);

CREATE TABLE item_category (
    mh_code  varchar(10) REFERENCES head_office,
    mc_code  varchar(10),
    mcc_desc varchar(100) NOT NULL,
    PRIMARY KEY (mh_code, mc_code)
);

CREATE TABLE item_sale_marking (
    mh_code              varchar(10),
    st_code              varchar(10) REFERENCES store,
    mc_code              varchar(10),
    nacc_codesales       integer REFERENCES account_master,
    nacc_codesalesdis    integer REFERENCES account_master,
    nacc_codesalesret    integer REFERENCES account_master,
    nacc_codesalesretdis integer REFERENCES account_master,
    PRIMARY KEY (mh_code, st_code, mc_code),
    FOREIGN KEY (mh_code, mc_code) REFERENCES item_category
);

CREATE TABLE tax (
    mh_code  varchar(10) REFERENCES head_office,
    tx_code  varchar(10),
    txc_desc varchar(100) NOT NULL,
    PRIMARY KEY (mh_code, tx_code)
);

CREATE TABLE tax_sale_marking (
    mh_code               varchar(10),
    st_code               varchar(10) REFERENCES store,
    tx_code               varchar(10),
    user_code             varchar(20),
    nacc_codesalescgst    integer REFERENCES account_master,
    nacc_codesalessgst    integer REFERENCES account_master,
    nacc_codesalescess    integer REFERENCES account_master,
    nacc_codesales        integer REFERENCES account_master,
    nacc_codesalesdis     integer REFERENCES account_master,
    nacc_codesalesretcgst integer REFERENCES account_master,
    nacc_codesalesretsgst integer REFERENCES account_master,
    nacc_codesalesretcess integer REFERENCES account_master,
    nacc_codesalesret     integer REFERENCES account_master,
    nacc_codesalesretdis  integer REFERENCES account_master,
    PRIMARY KEY (mh_code, st_code, tx_code),
    FOREIGN KEY (mh_code, tx_code) REFERENCES tax
);

-- An account's description, or '' for no account.
CREATE FUNCTION acc_desc(integer) RETURNS varchar AS
    $$ SELECT coalesce((SELECT cacc_desc FROM account_master WHERE nacc_code = $1), '') $$
    LANGUAGE sql STABLE;
