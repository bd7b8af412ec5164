-- RRHAKSSYS.M03: the empty system database that registration copies to RRHAKSSYS.MDB.
CREATE TABLE Sys_Info (LAN TEXT PRIMARY KEY, FHA INTEGER, Lease_Cnt INTEGER);
CREATE TABLE Rpt_Lst (Tnt_Name TEXT, Unit_No TEXT, Comm_Date TEXT, Project_Name TEXT, Date_Printed TEXT);
CREATE TABLE Update_Info (FHA_Code TEXT, No_Rpt INTEGER, Date_Added TEXT);
