-- PDM.mdb (objConn): dispensers, tools and the message log. Declared types give the reader's
-- .NET types: VARCHAR/TEXT String, INT Int32, SMALLINT Int16, TINYINT Byte, DATETIME DateTime.
CREATE TABLE Dispenser (
    [Serial Number] VARCHAR(8) PRIMARY KEY,
    Checked TINYINT,
    [COM Port] TINYINT,
    [Cycle Attempts] INT,
    [Cycle Count] INT,
    [Date] DATETIME,
    [Detent Errors] INT,
    [Dispenser Errors] INT,
    [Hose Jams] INT,
    Location VARCHAR(50),
    SN VARCHAR(8),
    [Software Revision] VARCHAR(50),
    Status TINYINT,
    [Time] VARCHAR(15),
    [Tool Cycle Count] INT,
    [Tool Serial Number] VARCHAR(8),
    Type VARCHAR(50),
    [Line Pressure] INT,
    [Regulator Pressure] INT
);

CREATE TABLE Tool (
    [Cycle Attempts] INT,
    [Cycle Count] INT,
    Dispenser VARCHAR(8),
    [Serial Number] VARCHAR(8) PRIMARY KEY,
    SN VARCHAR(8),
    [Time] VARCHAR(15),
    Location VARCHAR(50),
    [Date] TEXT
);

CREATE TABLE Messages (
    ID INT PRIMARY KEY,
    [Current Pressure] TINYINT,
    [Cycle Count] VARCHAR(50),
    [Date] DATETIME,
    Message VARCHAR(255),
    MessageType INT,
    [Regulator Pressure] TINYINT,
    [Serial Number] VARCHAR(8),
    Severity TINYINT,
    [Time] VARCHAR(15),
    [Tool Cycle Count] VARCHAR(50),
    [Tool Serial Number] VARCHAR(8),
    Location VARCHAR(100)
);
