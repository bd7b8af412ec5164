-- PROJECTINFO.MDB: the master file of projects, with one sample project.
CREATE TABLE Proj (
  ID INTEGER PRIMARY KEY, P_Nm TEXT, P_Addr TEXT, P_CSZ TEXT, O_Nm TEXT, O_Rep TEXT, O_Phone TEXT,
  Rnt_Pay TEXT, Pay_Dt TEXT, Ele DOUBLE, Wat DOUBLE, Gas DOUBLE, Trash DOUBLE, Exterm DOUBLE, FHA TEXT,
  Term_Reason TEXT, Emerg_No TEXT, Mgr_Add TEXT, Mgr_City TEXT, Mgr_Zip TEXT,
  Lock_1 DOUBLE, Lock_2 DOUBLE, Lock_3 DOUBLE);
INSERT INTO Proj VALUES (1, 'Prairie View Apartments', '100 Main Street', 'Sampletown, KS 00000',
  'Prairie View Housing LP', 'Pat Sample', '555-0100', 'Project Office, 100 Main Street', '1st',
  1, 1, 0, 1, 1, '0000000001', 'Sample Management Co.', '555-0199', 'P.O. Box 000', 'Sampletown, KS',
  '00000', 25, 25, 25);
