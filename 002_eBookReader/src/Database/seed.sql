-- A little seed data for the export procedures (used by the tests).
INSERT INTO Items (SBKey, MediaType, Title) VALUES
    ('PUB-1', 3, 'Building Regulations Handbook'),
    ('TTL-1', 2, 'Fire Safety Guide');
INSERT INTO Customers (CustomerID, CustomerName, DiscountPercent) VALUES
    (1, 'Northern Library', 0),
    (2, 'Southern College', 10);
INSERT INTO ItemPrices (SBKey, PriceListID, Price) VALUES
    ('PUB-1', 1, 40.00),
    ('PUB-1', 2, 30.00),
    ('TTL-1', 1, 20.00),
    ('TTL-1', 2, 15.00);
