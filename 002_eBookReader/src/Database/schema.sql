-- The plainest schema behind clsDatasetHelper's Excel export (MariaDB). Each export procedure takes the
-- item's key, the current customer and the current price list, and returns four result sets filtered by
-- them: the item, its price in the list, the customer, and the customer's price for the item.
-- A publication (clsPublication.SBKey) is media type 3, a title (clsTitle.SBKeyTitle) media type 2;
-- customers and price lists are known by Guid.

CREATE TABLE IF NOT EXISTS Items (
    SBKey INT NOT NULL PRIMARY KEY,
    MediaType INT NOT NULL,
    Title VARCHAR(200) NOT NULL
);

CREATE TABLE IF NOT EXISTS Customers (
    CustomerID CHAR(36) NOT NULL PRIMARY KEY,
    CustomerName VARCHAR(200) NOT NULL,
    DiscountPercent DECIMAL(5, 2) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS ItemPrices (
    SBKey INT NOT NULL,
    PriceListID CHAR(36) NOT NULL,
    Price DECIMAL(10, 2) NOT NULL,
    PRIMARY KEY (SBKey, PriceListID)
);

DELIMITER //

CREATE OR REPLACE PROCEDURE ExportExcelMediaType(IN MediaTypeID INT, IN Sbkey INT, IN CustomerID CHAR(36), IN PriceList CHAR(36))
BEGIN
    SELECT i.SBKey, i.Title FROM Items i WHERE i.SBKey = Sbkey AND i.MediaType = MediaTypeID;
    SELECT p.SBKey, p.PriceListID, p.Price
        FROM Items i JOIN ItemPrices p ON p.SBKey = i.SBKey
        WHERE i.SBKey = Sbkey AND i.MediaType = MediaTypeID AND p.PriceListID = PriceList;
    SELECT c.CustomerID, c.CustomerName, c.DiscountPercent
        FROM Items i JOIN Customers c
        WHERE i.SBKey = Sbkey AND i.MediaType = MediaTypeID AND c.CustomerID = CustomerID;
    SELECT i.SBKey, c.CustomerID, p.PriceListID, ROUND(p.Price * (100 - c.DiscountPercent) / 100, 2) AS CustomerPrice
        FROM Items i JOIN ItemPrices p ON p.SBKey = i.SBKey JOIN Customers c
        WHERE i.SBKey = Sbkey AND i.MediaType = MediaTypeID AND p.PriceListID = PriceList AND c.CustomerID = CustomerID;
END //

CREATE OR REPLACE PROCEDURE ExportExcelMediaType3(IN Sbkey INT, IN CustomerID CHAR(36), IN PriceList CHAR(36))
    CALL ExportExcelMediaType(3, Sbkey, CustomerID, PriceList) //

CREATE OR REPLACE PROCEDURE ExportExcelMediaType2(IN Sbkey INT, IN CustomerID CHAR(36), IN PriceList CHAR(36))
    CALL ExportExcelMediaType(2, Sbkey, CustomerID, PriceList) //

CREATE OR REPLACE PROCEDURE _trk_ExportExcelMediaType3Asp(IN Sbkey INT, IN CustomerID CHAR(36), IN PriceList CHAR(36))
    CALL ExportExcelMediaType(3, Sbkey, CustomerID, PriceList) //

CREATE OR REPLACE PROCEDURE _trk_ExportExcelMediaType2Asp(IN Sbkey INT, IN CustomerID CHAR(36), IN PriceList CHAR(36))
    CALL ExportExcelMediaType(2, Sbkey, CustomerID, PriceList) //

DELIMITER ;
