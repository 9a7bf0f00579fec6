-- Sample rows standing for the rest of the application's data.
-- HO1 posts tax-wise and has categories, 18 taxes and some marking; HO2 does not post tax-wise and
-- has one category and one tax; HO3 posts tax-wise but has no categories or taxes.

INSERT INTO head_office VALUES ('HO1', 'Y'), ('HO2', 'N'), ('HO3', 'Y');

INSERT INTO store VALUES ('ST1', 'Main Pharmacy'), ('ST2', 'City Pharmacy'), ('ST3', 'Hospital Store');

INSERT INTO account_master VALUES
    (1001, 'Cash Sales'), (1002, 'Credit Sales'), (1003, 'Sales Discount'),
    (1004, 'Sales Return'), (1005, 'Return Discount'),
    (2001, 'CGST Output'), (2002, 'SGST Output'), (2003, 'CESS Output'),
    (2004, 'CGST on Returns'), (2005, 'SGST on Returns'), (2006, 'CESS on Returns');

INSERT INTO item_category VALUES
    ('HO1', 'C01', 'Medicines'), ('HO1', 'C02', 'Surgicals'), ('HO1', 'C03', 'Cosmetics'),
    ('HO2', 'C01', 'Medicines');

INSERT INTO item_sale_marking VALUES ('HO1', 'ST1', 'C01', 1001, 1003, 1004, 1005);

INSERT INTO tax (mh_code, tx_code, txc_desc)
    SELECT 'HO1', 'T' || lpad(n::text, 2, '0'), 'GST ' || n || '%' FROM generate_series(1, 18) n;
INSERT INTO tax VALUES ('HO2', 'T01', 'GST 5%');

INSERT INTO tax_sale_marking VALUES
    ('HO1', 'ST1', 'T01', 'admin', 2001, 2002, 2003, 1001, 1003, 2004, 2005, 2006, 1004, 1005),
    ('HO1', 'ST1', 'T02', 'admin', 2001, 2002, NULL, 1002, NULL, NULL, NULL, NULL, NULL, NULL),
    ('HO2', 'ST2', 'T01', 'admin', 2001, 2002, NULL, 1001, NULL, NULL, NULL, NULL, NULL, NULL);
