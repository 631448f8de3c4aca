CREATE TABLE OutletMaster (HoCode varchar(10), OuCode varchar(10));
INSERT INTO OutletMaster VALUES ('HO1', 'OU1'), ('HO2', 'OU7');
