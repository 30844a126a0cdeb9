-- RestaurantGate database: the tables the program's SQL uses and the fixed rows it expects.
CREATE TABLE EMPLOYEES (empId INTEGER PRIMARY KEY AUTOINCREMENT, emp_title INTEGER, emp_firstname TEXT, emp_lastname TEXT, emp_designation INTEGER, emp_dept TEXT, emp_degree TEXT, emp_appointment INTEGER, Emp_StartDay INTEGER, SSN TEXT, Joining_Date DATETIME, strspecialitys TEXT, emp_email TEXT, emp_dayoff TEXT, emp_mobileno TEXT);
INSERT INTO EMPLOYEES (empId, emp_title, emp_firstname, emp_lastname, emp_designation, emp_dept, emp_appointment, Emp_StartDay, strspecialitys) VALUES (1, 1, 'Admin', 'User', 3, '', 0, 0, '');
CREATE TABLE Setup (setupId INTEGER PRIMARY KEY AUTOINCREMENT, setup_clinic TEXT);
INSERT INTO Setup (setupId, setup_clinic) VALUES (1, 'RestaurantGate');
CREATE TABLE CustomerFile (ID INTEGER PRIMARY KEY AUTOINCREMENT, File TEXT, PersonCompany INTEGER, Customer_Name TEXT, Customer_Title INTEGER, Email TEXT, Customer_Sex INTEGER, Address TEXT, Mobile TEXT, Phone TEXT, Fax TEXT, Zip TEXT, State TEXT, City TEXT, Country INTEGER, Company_Name TEXT, Company_NameContact TEXT, Company_EmailContact TEXT, Area TEXT, Sec TEXT, House TEXT, Floor TEXT, Apt TEXT, Date_Created DATETIME, Notes TEXT);
CREATE TABLE Temp_Menu (inv_id INTEGER, Temp_MenuID INTEGER, Temp_qty INTEGER, Temp_price DOUBLE, Temp_Amount DOUBLE);
CREATE TABLE PAYMENT_MODES (modeId INTEGER PRIMARY KEY AUTOINCREMENT, mode TEXT);
INSERT INTO PAYMENT_MODES (modeId, mode) VALUES (1, 'Cash');
CREATE TABLE payment_status (payment_statusid INTEGER PRIMARY KEY, payment_status TEXT);
INSERT INTO payment_status VALUES (1, 'paid'), (2, 'Partially Paid'), (3, 'Unpaid'), (4, 'Advance Paid');
CREATE TABLE DEPARTMENTS (deptId INTEGER PRIMARY KEY AUTOINCREMENT, dept_name TEXT);
CREATE TABLE DESIGNATIONS (desigId INTEGER PRIMARY KEY AUTOINCREMENT, desig_name TEXT, desig_status INTEGER, desig_date_created DATETIME, desig_date_modified DATETIME);
CREATE TABLE PATIENT_NATIONALITY (locationId INTEGER PRIMARY KEY AUTOINCREMENT, location TEXT);
CREATE TABLE Rights (rightsId INTEGER PRIMARY KEY AUTOINCREMENT, empId INTEGER, emp_discount DOUBLE, All_Doctors TEXT);
INSERT INTO Rights (rightsId, empId, emp_discount, All_Doctors) VALUES (1, 1, 0, '');
