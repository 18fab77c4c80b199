INSERT INTO dbo.tblCustomer (FirstName, LastName) VALUES ('Ann', 'Lee');
INSERT INTO dbo.tblOrder (CustomerID, OrderDate, Amount) VALUES (1, '2026-01-15', 125.50);
INSERT INTO dbo.tblOrder (CustomerID, OrderDate, Amount) VALUES (1, '2026-02-01 14:30:00', NULL);
INSERT INTO dbo.tblOrder (CustomerID, OrderDate, Amount) VALUES (NULL, '2026-03-10', 9.99);
