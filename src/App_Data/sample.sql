-- Sample rows to try the page with: one store for each pair of posting flags, accounts, item categories
-- (more than a grid page of fifteen), taxes, and one marking of head office 1 for the Surgical Store.
INSERT INTO store_master VALUES
    ('S1', 'Main Pharmacy', 'Y', 'Y'),
    ('S2', 'Central Store', 'Y', 'N'),
    ('S3', 'Surgical Store', 'N', 'Y'),
    ('S4', 'Canteen Store', 'N', 'N');
INSERT INTO account_master VALUES
    (1001, 'Purchase - Pharmacy'), (1002, 'Purchase - Surgical'), (1003, 'Purchase - General Stores'),
    (1004, 'Purchase - Canteen'), (1005, 'Purchase Return - Pharmacy'), (1006, 'Purchase Return - Surgical'),
    (1007, 'Purchase Return - General Stores'), (1008, 'Doctor''s Consumables Purchase'),
    (2001, 'Input CGST'), (2002, 'Input SGST'), (2003, 'Input IGST'), (2004, 'Input Cess'),
    (2005, 'CGST Reversal on Purchase Return'), (2006, 'SGST Reversal on Purchase Return'),
    (2007, 'IGST Reversal on Purchase Return'), (2008, 'Cess Reversal on Purchase Return'),
    (3001, 'Purchase GST 5%'), (3002, 'Purchase GST 12%'), (3003, 'Purchase GST 18%'),
    (3004, 'Purchase Return GST 5%'), (3005, 'Purchase Return GST 12%'), (3006, 'Purchase Return GST 18%');
INSERT INTO item_category VALUES
    ('C01', 'Tablets'), ('C02', 'Capsules'), ('C03', 'Syrups'), ('C04', 'Injections'), ('C05', 'IV Fluids'),
    ('C06', 'Ointments'), ('C07', 'Eye and Ear Drops'), ('C08', 'Surgical Disposables'), ('C09', 'Sutures'),
    ('C10', 'Implants'), ('C11', 'Lab Reagents'), ('C12', 'X-Ray Films'), ('C13', 'Linen'), ('C14', 'Stationery'),
    ('C15', 'Housekeeping'), ('C16', 'Food Items'), ('C17', 'Vaccines'), ('C18', 'Dental Materials');
INSERT INTO tax_master VALUES
    ('T05', 'GST 5%'), ('T12', 'GST 12%'), ('T18', 'GST 18%'), ('T28', 'GST 28% with Cess');
INSERT INTO store_category_marking VALUES
    ('1', 'S3', 'C08', 'Surgical Disposables', 1002, 1006);
