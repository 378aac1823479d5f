-- A little seed data for the export procedures (used by the tests).
INSERT INTO Items (SBKey, MediaType, Title) VALUES
    (101, 3, 'Building Regulations Handbook'),
    (201, 2, 'Fire Safety Guide');
INSERT INTO Customers (CustomerID, CustomerName, DiscountPercent) VALUES
    ('00000000-0000-0000-0000-0000000000c1', 'Northern Library', 0),
    ('00000000-0000-0000-0000-0000000000c2', 'Southern College', 10);
INSERT INTO ItemPrices (SBKey, PriceListID, Price) VALUES
    (101, '00000000-0000-0000-0000-0000000000a1', 40.00),
    (101, '00000000-0000-0000-0000-0000000000a2', 30.00),
    (201, '00000000-0000-0000-0000-0000000000a1', 20.00),
    (201, '00000000-0000-0000-0000-0000000000a2', 15.00);
