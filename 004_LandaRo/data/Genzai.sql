-- Genzai database (GenzaiFileName in jalribex2004.ini): the columns frmSearchGenzai uses.
CREATE TABLE Genzai (
    ID LONG PRIMARY KEY,
    HouseNo LONG,
    FamilyName TEXT(50),
    FamilyNameKana TEXT(50),
    Name TEXT(50),
    NameKana TEXT(50),
    PostalCode TEXT(8),
    Address1 TEXT(255),
    Address2 TEXT(255),
    Telephone TEXT(20)
);
