-- The first-run company and location get the code their masters ask for on an update.
SET sql_mode = '';
UPDATE M_Company SET CompanyCode = 'CO1' WHERE COID = 1 AND CompanyCode IS NULL;
UPDATE M_Location SET LocationCode = 'LO1' WHERE LID = 1 AND LocationCode IS NULL;
