-- The NORTHWND database on MariaDB: Northwind's Orders table and the login of the NORTHWNDEntities connection.
CREATE DATABASE IF NOT EXISTS NORTHWND;
CREATE TABLE IF NOT EXISTS NORTHWND.Orders (
  OrderID int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CustomerID char(5) NULL,
  EmployeeID int NULL,
  OrderDate datetime NULL,
  RequiredDate datetime NULL,
  ShippedDate datetime NULL,
  ShipVia int NULL,
  Freight decimal(19,4) NULL DEFAULT 0,
  ShipName varchar(40) NULL,
  ShipAddress varchar(60) NULL,
  ShipCity varchar(15) NULL,
  ShipRegion varchar(15) NULL,
  ShipPostalCode varchar(10) NULL,
  ShipCountry varchar(15) NULL
);
CREATE USER IF NOT EXISTS 'northwnd'@'localhost' IDENTIFIED BY 'northwnd';
GRANT ALL ON NORTHWND.* TO 'northwnd'@'localhost';
