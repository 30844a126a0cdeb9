-- RestaurantGate database: the tables the program's SQL uses and the fixed rows it expects.
CREATE TABLE EMPLOYEES (empId INTEGER PRIMARY KEY AUTOINCREMENT, emp_title INTEGER, emp_firstname TEXT, emp_lastname TEXT, emp_designation INTEGER, emp_dept TEXT, emp_degree TEXT, emp_appointment INTEGER, Emp_StartDay INTEGER, SSN TEXT, Joining_Date DATETIME, strspecialitys TEXT, emp_email TEXT, emp_dayoff TEXT, emp_mobileno TEXT);
INSERT INTO EMPLOYEES (empId, emp_title, emp_firstname, emp_lastname, emp_designation, emp_dept, emp_appointment, Emp_StartDay, strspecialitys) VALUES (1, 1, 'Admin', 'User', 3, '', 0, 0, '');
CREATE TABLE Setup (setupId INTEGER PRIMARY KEY AUTOINCREMENT, setup_clinic TEXT NOT NULL, setup_logo TEXT, setup_email TEXT, setup_phone TEXT, setup_state TEXT, setup_fax TEXT, setup_city TEXT, setup_country TEXT, setup_address TEXT, setup_zip TEXT,
  setup_patient_file_no INTEGER NOT NULL, setup_patient_file_prefix TEXT NOT NULL, setup_invoice_file_no INTEGER NOT NULL, setup_invoice_file_prefix TEXT NOT NULL, setup_Dispense_file_no INTEGER NOT NULL, setup_Dispense_file_prefix TEXT NOT NULL,
  setup_Purchase_file_no INTEGER NOT NULL, setup_Purchase_file_prefix TEXT NOT NULL, setup_menu_file_no INTEGER NOT NULL, setup_menu_file_prefix TEXT NOT NULL, setup_Dateformat INTEGER NOT NULL, setup_currency INTEGER, setup_financial INTEGER,
  setup_clinic_start DATETIME NOT NULL, setup_clinic_end DATETIME NOT NULL, setup_Break_from TEXT, setup_Break_to TEXT, Setup_Interval INTEGER NOT NULL, Setup_Tax1 DOUBLE, Setup_Tax2 DOUBLE, Setup_Alias1 TEXT, Setup_Alias2 TEXT,
  Setup_Tax_Type INTEGER, Setup_Delivery DOUBLE, Setup_Service DOUBLE, Setup_PublicNotes TEXT, setup_show_reminder INTEGER NOT NULL);
INSERT INTO Setup VALUES (1, 'RestaurantGate', '', '', '', '', '', '', '', '', '', 1, '', 1, '', 1, '', 1, '', 1, '', 2, 0, 0,
  '1899-12-30 09:00:00', '1899-12-30 23:00:00', '', '', 3, 0, 0, '', '', 0, 0, 0, '', 0);
CREATE TABLE currencies (currency_id INTEGER PRIMARY KEY AUTOINCREMENT, currency_name TEXT, currency_symbol TEXT);
INSERT INTO currencies VALUES (1, 'US Dollar', '$');
CREATE TABLE CustomerFile (ID INTEGER PRIMARY KEY AUTOINCREMENT, File TEXT, PersonCompany INTEGER, Customer_Name TEXT, Customer_Title INTEGER, Email TEXT, Customer_Sex INTEGER, Address TEXT, Mobile TEXT, Phone TEXT, Fax TEXT, Zip TEXT, State TEXT, City TEXT, Country INTEGER, Company_Name TEXT, Company_NameContact TEXT, Company_EmailContact TEXT, Area TEXT, Sec TEXT, House TEXT, Floor TEXT, Apt TEXT, Date_Created DATETIME, Notes TEXT);
CREATE TABLE followup_call (follow_id INTEGER PRIMARY KEY AUTOINCREMENT, follow_patientid INTEGER, follow_doctorid INTEGER, follow_date DATETIME, follow_time DATETIME, follow_notes TEXT);
CREATE TABLE TITLES (TitleId INTEGER PRIMARY KEY AUTOINCREMENT, Title TEXT);
INSERT INTO TITLES (Title) VALUES ('Mr'), ('Mrs'), ('Ms');
CREATE TABLE SEX (SexId INTEGER PRIMARY KEY AUTOINCREMENT, Sex TEXT);
INSERT INTO SEX (Sex) VALUES ('Male'), ('Female');
CREATE TABLE PATIENT_NATIONALITY (locationId INTEGER PRIMARY KEY, location TEXT);
INSERT INTO PATIENT_NATIONALITY (locationId, location) VALUES (1, 'United States');
CREATE TABLE Country (locationId INTEGER PRIMARY KEY);
CREATE TABLE Employee_Zone (Emp_ID INTEGER, Zone_ID INTEGER);
CREATE TABLE DESIGNATIONS (desigId INTEGER PRIMARY KEY AUTOINCREMENT, desig_name TEXT, desig_status INTEGER, desig_date_created DATETIME, desig_date_modified DATETIME);
INSERT INTO DESIGNATIONS (desigId, desig_name, desig_status) VALUES (1, 'Employee', 1), (2, 'Nurse', 1), (3, 'Admin', 1);
CREATE TABLE Rights (rightsId INTEGER PRIMARY KEY AUTOINCREMENT, All_Doctors TEXT);
INSERT INTO Rights (rightsId, All_Doctors) VALUES (1, '1');
CREATE TABLE Holidays (ID INTEGER PRIMARY KEY AUTOINCREMENT, Holidays TEXT, DateFrom DATETIME, DateTo DATETIME, ApplyTo TEXT, Options INTEGER);
