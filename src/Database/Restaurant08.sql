-- RestaurantGate database: the tables the program's SQL uses and the fixed rows it expects.
CREATE TABLE EMPLOYEES (empId INTEGER PRIMARY KEY AUTOINCREMENT, emp_title INTEGER, emp_firstname TEXT, emp_lastname TEXT, emp_designation INTEGER, emp_dept TEXT, emp_degree TEXT, emp_appointment INTEGER, Emp_StartDay INTEGER, SSN TEXT, Joining_Date DATETIME, strspecialitys TEXT, emp_email TEXT, emp_dayoff TEXT, emp_mobileno TEXT);
INSERT INTO EMPLOYEES (empId, emp_title, emp_firstname, emp_lastname, emp_designation, emp_dept, emp_appointment, Emp_StartDay, strspecialitys) VALUES (1, 1, 'Admin', 'User', 3, '', 0, 0, '');
CREATE TABLE Setup (setupId INTEGER PRIMARY KEY AUTOINCREMENT, setup_clinic TEXT);
INSERT INTO Setup (setupId, setup_clinic) VALUES (1, 'RestaurantGate');
CREATE TABLE CustomerFile (ID INTEGER PRIMARY KEY AUTOINCREMENT, File TEXT, PersonCompany INTEGER, Customer_Name TEXT, Customer_Title INTEGER, Email TEXT, Customer_Sex INTEGER, Address TEXT, Mobile TEXT, Phone TEXT, Fax TEXT, Zip TEXT, State TEXT, City TEXT, Country INTEGER, Company_Name TEXT, Company_NameContact TEXT, Company_EmailContact TEXT, Area TEXT, Sec TEXT, House TEXT, Floor TEXT, Apt TEXT, Date_Created DATETIME, Notes TEXT);
CREATE TABLE TITLES (TitleId INTEGER PRIMARY KEY AUTOINCREMENT, Title TEXT);
INSERT INTO TITLES (Title) VALUES ('Mr'), ('Mrs'), ('Ms');
CREATE TABLE SEX (SexId INTEGER PRIMARY KEY AUTOINCREMENT, Sex TEXT);
INSERT INTO SEX (Sex) VALUES ('Male'), ('Female');
CREATE TABLE PATIENT_NATIONALITY (locationId INTEGER PRIMARY KEY, location TEXT);
INSERT INTO PATIENT_NATIONALITY (locationId, location) VALUES (1, 'United States');
CREATE TABLE Country (locationId INTEGER PRIMARY KEY);
