-- The tables of the suite's SQL Server database that the kitchen display reads and updates
-- (DAO/Orders/orderDAOImpl.vb), with only the columns that it uses.

-- One row per order of the POS; t_show = 1 lets its kitchen rows be shown.
CREATE TABLE orders (
    t_orderID int NOT NULL PRIMARY KEY,
    t_show int NOT NULL DEFAULT 1
);

-- One row per order sent to a monitor (t_monitor 0 Kitchen, 1 Coffee). t_dateDeleted is set when
-- the order is cleared from the display and set back to NULL when it is recalled.
CREATE TABLE kitchenDisplay (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    dateSent nvarchar(50) NULL,
    tableName nvarchar(100) NULL,
    orderItems nvarchar(4000) NULL,
    staffName nvarchar(100) NULL,
    dateNow datetime NOT NULL,
    orderID int NOT NULL,
    t_monitor int NOT NULL,
    t_dateDeleted datetime NULL
);
