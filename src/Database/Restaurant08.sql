-- RestaurantGate database: the tables the program's SQL uses and the fixed rows it expects.
CREATE TABLE EMPLOYEES (empId INTEGER PRIMARY KEY AUTOINCREMENT, emp_title INTEGER, emp_firstname TEXT, emp_lastname TEXT, emp_designation INTEGER, emp_dept TEXT, emp_degree TEXT, emp_appointment INTEGER, Emp_StartDay INTEGER, SSN TEXT, Joining_Date DATETIME, strspecialitys TEXT, emp_email TEXT, emp_dayoff TEXT, emp_mobileno TEXT);
INSERT INTO EMPLOYEES (empId, emp_title, emp_firstname, emp_lastname, emp_designation, emp_dept, emp_appointment, Emp_StartDay, strspecialitys) VALUES (1, 1, 'Admin', 'User', 3, '', 0, 0, '');
CREATE TABLE Setup (setupId INTEGER PRIMARY KEY AUTOINCREMENT, setup_clinic TEXT);
INSERT INTO Setup (setupId, setup_clinic) VALUES (1, 'RestaurantGate');
