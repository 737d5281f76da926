-- Telbebex: the tables and columns that the items catalogue reads and writes (SQL Server).

CREATE TABLE objects (
    ID INT IDENTITY(1,1) PRIMARY KEY
);

CREATE TABLE store (
    ObjectID INT NOT NULL,
    OperationID INT NOT NULL,
    Qtty FLOAT NOT NULL
);

CREATE TABLE Operations (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Code NVARCHAR(50) NOT NULL,
    Name NVARCHAR(255) NOT NULL,
    Barcode1 NVARCHAR(50) NOT NULL,
    Barcode2 NVARCHAR(50) NOT NULL,
    Barcode3 NVARCHAR(50) NOT NULL,
    Catalog1 NVARCHAR(50) NOT NULL,
    Catalog2 NVARCHAR(50) NOT NULL,
    Catalog3 NVARCHAR(50) NOT NULL,
    Measure1 NVARCHAR(20) NOT NULL,
    Measure2 NVARCHAR(20) NOT NULL,
    Ratio FLOAT NOT NULL,
    PriceIn FLOAT NOT NULL,
    PriceOut1 FLOAT NOT NULL,
    PriceOut2 FLOAT NOT NULL,
    PriceOut3 FLOAT NOT NULL,
    PriceOut4 FLOAT NOT NULL,
    PriceOut5 FLOAT NOT NULL,
    PriceOut6 FLOAT NOT NULL,
    PriceOut7 FLOAT NOT NULL,
    PriceOut8 FLOAT NOT NULL,
    PriceOut9 FLOAT NOT NULL,
    PriceOut10 FLOAT NOT NULL,
    MinQtty FLOAT NOT NULL,
    NormalQtty FLOAT NOT NULL,
    Description NVARCHAR(255) NOT NULL,
    Type TINYINT NOT NULL,
    IsRecipe BIT NOT NULL,
    TaxGroup TINYINT NOT NULL,
    IsVeryUsed BIT NOT NULL,
    GroupID INT NOT NULL,
    -- An item is in use while another row names it here.
    OperationID INT NULL
);

-- A group's code is its parent's code followed by three digits.
CREATE TABLE OperationGroups (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Code NVARCHAR(255) NOT NULL,
    Name NVARCHAR(255) NOT NULL
);
