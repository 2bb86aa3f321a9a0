-- PDM1.mdb (ObjConnMaint): the maintenance log, keyed by ID and Serial Number.
CREATE TABLE [Maintenance Log] (
    ID INT,
    Message VARCHAR(255),
    [Serial Number] VARCHAR(8),
    [Time] VARCHAR(15),
    Type TINYINT,
    [Cycle Count] INT,
    Location VARCHAR(100),
    [Date] TEXT,
    PRIMARY KEY (ID, [Serial Number])
);
