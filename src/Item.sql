-- The tables of Item.mdb, with the types and lengths that ItmeEmpInfo's parameters give.
CREATE TABLE Item (
    ItemCode VARCHAR(10) NOT NULL PRIMARY KEY,
    ItemName VARCHAR(25),
    SellPrice CURRENCY,
    Picture IMAGE
);
CREATE TABLE Employee (
    EmployeeID VARCHAR(10) NOT NULL PRIMARY KEY,
    EmployeeName VARCHAR(25),
    Mobile VARCHAR(11),
    Address VARCHAR(80),
    Salary CURRENCY,
    JoinDate DATETIME
);
