-- Lookups the material master needs on a first run: units, categories, brands, departments,
-- manufacturers and taxes ("." the no-tax entry).
SET sql_mode = '';
INSERT IGNORE INTO M_Unit (UID, UnitName, UShortName) VALUES
    (1, 'Number', 'NOS'), (2, 'Kilogram', 'KG'), (3, 'Litre', 'LTR');
INSERT IGNORE INTO M_Category (MC_ID, MaterialCategory, CShortName) VALUES
    (1, 'GENERAL', 'GEN'), (2, 'GROCERY', 'GRO'), (3, 'BEVERAGES', 'BEV');
INSERT IGNORE INTO M_Brand (B_ID, BrandName, BShortName) VALUES
    (1, 'GENERAL', 'GEN'), (2, 'HOUSE BRAND', 'HB');
INSERT IGNORE INTO M_Design (D_ID, DesignName) VALUES (1, 'GENERAL');
INSERT IGNORE INTO M_Color (C_ID, C_Colorname) VALUES (1, 'GENERAL');
INSERT IGNORE INTO M_TaxHeader (THID, THCode, Taxheader, Taxpec) VALUES
    (1, '.', 'NO TAX', 0), (2, 'SST6', 'SST 6%', 6), (3, 'SST10', 'SST 10%', 10);
