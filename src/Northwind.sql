-- Les employés de la base Northwind, avec le mot de passe qui les authentifie
CREATE TABLE Employees (
    EmployeeID integer PRIMARY KEY,
    LastName varchar(20) NOT NULL,
    FirstName varchar(10) NOT NULL,
    Title varchar(30),
    MotDePasse varchar(20) NOT NULL
);

INSERT INTO Employees VALUES
    (1, 'Davolio', 'Nancy', 'Sales Representative', 'nancy'),
    (2, 'Fuller', 'Andrew', 'Vice President, Sales', 'andrew'),
    (3, 'Leverling', 'Janet', 'Sales Representative', 'janet'),
    (4, 'Peacock', 'Margaret', 'Sales Representative', 'margaret'),
    (5, 'Buchanan', 'Steven', 'Sales Manager', 'steven'),
    (6, 'Suyama', 'Michael', 'Sales Representative', 'michael'),
    (7, 'King', 'Robert', 'Sales Representative', 'robert'),
    (8, 'Callahan', 'Laura', 'Inside Sales Coordinator', 'laura'),
    (9, 'Dodsworth', 'Anne', 'Sales Representative', 'anne');
