-- Table Rechnung, as Form1 binds it. ID is the primary key that the command builder needs.
CREATE TABLE Rechnung (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    RNr TEXT,
    Name TEXT,
    Speicherort TEXT,
    RDatum DATETIME,
    UEDatum DATETIME,
    ErstDat DATETIME,
    RBetrag CURRENCY,
    ErstBetr CURRENCY,
    Erst YESNO
);
