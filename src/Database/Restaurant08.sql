-- RestaurantGate database: the tables the program's SQL uses and the fixed rows it expects.
CREATE TABLE EMPLOYEES (empId INTEGER PRIMARY KEY AUTOINCREMENT, emp_title INTEGER, emp_firstname TEXT, emp_lastname TEXT, emp_designation INTEGER, emp_dept TEXT, emp_degree TEXT, emp_appointment INTEGER, Emp_StartDay INTEGER, SSN TEXT, Joining_Date DATETIME, strspecialitys TEXT, emp_email TEXT, emp_dayoff TEXT, emp_mobileno TEXT);
INSERT INTO EMPLOYEES (empId, emp_title, emp_firstname, emp_lastname, emp_designation, emp_dept, emp_appointment, Emp_StartDay, strspecialitys) VALUES (1, 1, 'Admin', 'User', 3, '', 0, 0, '');
CREATE TABLE Setup (setupId INTEGER PRIMARY KEY AUTOINCREMENT, setup_clinic TEXT NOT NULL, setup_logo TEXT, setup_email TEXT, setup_phone TEXT, setup_state TEXT, setup_fax TEXT, setup_city TEXT, setup_country TEXT, setup_address TEXT, setup_zip TEXT,
  setup_patient_file_no INTEGER NOT NULL, setup_patient_file_prefix TEXT NOT NULL, setup_invoice_file_no INTEGER NOT NULL, setup_invoice_file_prefix TEXT NOT NULL, setup_Dispense_file_no INTEGER NOT NULL, setup_Dispense_file_prefix TEXT NOT NULL,
  setup_Purchase_file_no INTEGER NOT NULL, setup_Purchase_file_prefix TEXT NOT NULL, setup_menu_file_no INTEGER NOT NULL, setup_menu_file_prefix TEXT NOT NULL, setup_Dateformat INTEGER NOT NULL, setup_currency INTEGER, setup_financial INTEGER,
  setup_clinic_start DATETIME NOT NULL, setup_clinic_end DATETIME NOT NULL, setup_Break_from TEXT, setup_Break_to TEXT, Setup_Interval INTEGER NOT NULL, Setup_Tax1 DOUBLE, Setup_Tax2 DOUBLE, Setup_Alias1 TEXT, Setup_Alias2 TEXT,
  Setup_Tax_Type INTEGER, Setup_Delivery DOUBLE, Setup_Service DOUBLE, Setup_PublicNotes TEXT, setup_show_reminder INTEGER NOT NULL, Setup_StartUp_Doc_App INTEGER);
INSERT INTO Setup VALUES (1, 'RestaurantGate', '', '', '', '', '', '', '', '', '', 1, '', 1, '', 1, '', 1, '', 1, '', 2, 0, 0,
  '1899-12-30 09:00:00', '1899-12-30 23:00:00', '', '', 3, 0, 0, '', '', 0, 0, 0, '', 0, NULL);
CREATE TABLE currencies (currency_id INTEGER PRIMARY KEY AUTOINCREMENT, currency_name TEXT, currency_symbol TEXT);
INSERT INTO currencies VALUES (1, 'US Dollar', '$');
CREATE TABLE CustomerFile (ID INTEGER PRIMARY KEY AUTOINCREMENT, File TEXT, PersonCompany INTEGER, Customer_Name TEXT, Customer_Title INTEGER, Email TEXT, Customer_Sex INTEGER, Address TEXT, Mobile TEXT, Phone TEXT, Fax TEXT, Zip TEXT, State TEXT, City TEXT, Country INTEGER, Company_Name TEXT, Company_NameContact TEXT, Company_EmailContact TEXT, Area TEXT, Sec TEXT, House TEXT, Floor TEXT, Apt TEXT, Date_Created DATETIME, Notes TEXT);
CREATE TABLE Treatments (treatId INTEGER PRIMARY KEY AUTOINCREMENT, treat_name TEXT, treat_price DOUBLE, Category INTEGER, T_S_Id TEXT, Code TEXT);
CREATE TABLE menu_category (CatId INTEGER PRIMARY KEY AUTOINCREMENT, Exp_Name TEXT, Exp_Code TEXT, Exp_Parent INTEGER DEFAULT 0);
INSERT INTO menu_category (CatId, Exp_Name, Exp_Code, Exp_Parent) VALUES (1, 'Starters', '1', 0), (2, 'Main Dishes', '2', 0), (3, 'Grills', '2.3', 2), (4, 'Pasta', '2.4', 2), (5, 'Desserts', '5', 0), (6, 'Drinks', '6', 0);
CREATE TABLE Treate_Spec (Treate_Id INTEGER, Spec_Id INTEGER);
CREATE TABLE items_menu (iditems INTEGER PRIMARY KEY AUTOINCREMENT, items TEXT);
INSERT INTO items_menu (iditems, items) VALUES (1, 'Table'), (2, 'Take Away'), (3, 'Delivery');
CREATE TABLE Invoices (inv_id INTEGER PRIMARY KEY AUTOINCREMENT, inv_number TEXT, inv_patientid INTEGER, inv_doctorid INTEGER, inv_gropid INTEGER, inv_insid INTEGER, inv_date DATETIME, inv_modeid INTEGER, inv_madeby INTEGER, inv_discount DOUBLE, inv_paid DOUBLE, inv_ins_paid DOUBLE, inv_notes TEXT, inv_status INTEGER, inv_datecreated DATETIME, inv_datemodified DATETIME, Inv_Inv INTEGER, Inv_Paid_App INTEGER, Inv_Order_Type INTEGER, Inv_TablId INTEGER, Inv_Balance DOUBLE, Inv_Delivery INTEGER, Inv_Service INTEGER, Inv_NetTotal DOUBLE, Inv_Tax1Val DOUBLE, Inv_Tax2Val DOUBLE, Inv_DeliveryVal DOUBLE, Inv_ServiceVal DOUBLE);
CREATE TABLE inv_treatments (inv_id INTEGER, inv_treatid INTEGER, inv_qty INTEGER, inv_price DOUBLE);
CREATE TABLE inv_payments (inv_pay_id INTEGER PRIMARY KEY AUTOINCREMENT, inv_id INTEGER, inv_pay_date DATETIME, inv_pay_notes TEXT, inv_pay_pat DOUBLE, inv_pay_ins DOUBLE, inv_pay_modeid INTEGER, inv_pay_madebyid INTEGER, inv_pay_date_created DATETIME, inv_pay_date_modified DATETIME);
CREATE TABLE inv_amounts (inv_id INTEGER, inv_amount DOUBLE);
CREATE TABLE Temp_Menu (inv_id INTEGER, Temp_MenuID INTEGER, Temp_qty INTEGER, Temp_price DOUBLE, Temp_Amount DOUBLE);
CREATE TABLE PAYMENT_MODES (modeId INTEGER PRIMARY KEY AUTOINCREMENT, mode TEXT);
INSERT INTO PAYMENT_MODES (modeId, mode) VALUES (1, 'Cash');
CREATE TABLE payment_status (payment_statusid INTEGER PRIMARY KEY, payment_status TEXT);
INSERT INTO payment_status VALUES (1, 'paid'), (2, 'Partially Paid'), (3, 'Unpaid'), (4, 'Advance Paid');
CREATE TABLE DEPARTMENTS (deptId INTEGER PRIMARY KEY AUTOINCREMENT, dept_name TEXT);
CREATE TABLE DESIGNATIONS (desigId INTEGER PRIMARY KEY AUTOINCREMENT, desig_name TEXT, desig_status INTEGER, desig_date_created DATETIME, desig_date_modified DATETIME);
CREATE TABLE PATIENT_NATIONALITY (locationId INTEGER PRIMARY KEY AUTOINCREMENT, location TEXT);
CREATE TABLE Rights (rightsId INTEGER PRIMARY KEY AUTOINCREMENT, empId INTEGER, emp_discount DOUBLE, All_Doctors TEXT);
INSERT INTO Rights (rightsId, empId, emp_discount, All_Doctors) VALUES (1, 1, 0, '1');
CREATE TABLE followup_call (follow_id INTEGER PRIMARY KEY AUTOINCREMENT, follow_patientid INTEGER, follow_doctorid INTEGER, follow_date DATETIME, follow_time DATETIME, follow_notes TEXT);
CREATE TABLE TITLES (TitleId INTEGER PRIMARY KEY AUTOINCREMENT, Title TEXT);
INSERT INTO TITLES (Title) VALUES ('Mr'), ('Mrs'), ('Ms');
CREATE TABLE SEX (SexId INTEGER PRIMARY KEY AUTOINCREMENT, Sex TEXT);
INSERT INTO SEX (Sex) VALUES ('Male'), ('Female');
INSERT INTO PATIENT_NATIONALITY (locationId, location) VALUES (1, 'United States');
CREATE TABLE Country (locationId INTEGER PRIMARY KEY);
CREATE TABLE Employee_Zone (Emp_ID INTEGER, Zone_ID INTEGER);
INSERT INTO DESIGNATIONS (desigId, desig_name, desig_status) VALUES (1, 'Employee', 1), (2, 'Nurse', 1), (3, 'Admin', 1);
CREATE TABLE Holidays (ID INTEGER PRIMARY KEY AUTOINCREMENT, Holidays TEXT, DateFrom DATETIME, DateTo DATETIME, ApplyTo TEXT, Options INTEGER);
-- Table booking: one zone with its tables (no screen adds them); statuses with their colour as a packed ARGB,
-- none Khaki (an invoiced booking) or LightGray (the break).
CREATE TABLE Zones (Zone_Id INTEGER PRIMARY KEY AUTOINCREMENT, Zone_Name TEXT, Zone_Type INTEGER);
INSERT INTO Zones VALUES (1, 'Main Hall', 1);
CREATE TABLE Tables (Table_Id INTEGER PRIMARY KEY AUTOINCREMENT, Table_Name TEXT UNIQUE, Zone_Id INTEGER, Table_Seates INTEGER);
INSERT INTO Tables VALUES (1, 'Table 1', 1, 2), (2, 'Table 2', 1, 4), (3, 'Table 3', 1, 4), (4, 'Table 4', 1, 6);
INSERT INTO Employee_Zone VALUES (1, 1);
CREATE TABLE App_Status (StatusId INTEGER PRIMARY KEY AUTOINCREMENT, Status TEXT, Color INTEGER);
INSERT INTO App_Status VALUES (1, 'Booked', -7278960), (2, 'Waiting', -5247250), (3, 'Canceled', -18751);
CREATE TABLE appointments (appId INTEGER PRIMARY KEY AUTOINCREMENT, app_made_by INTEGER, app_status INTEGER, App_Zone_Id INTEGER, App_Table_Id INTEGER, app_CustomerID INTEGER, app_date_created DATETIME, app_date_modified DATETIME, app_time_from DATETIME, app_time_to DATETIME, Notes TEXT);
CREATE TABLE TIMINGS (Id INTEGER PRIMARY KEY AUTOINCREMENT, Time_From DATETIME, Time_To DATETIME);
