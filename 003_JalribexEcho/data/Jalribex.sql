-- Jalribex database (JalribexFileName in jalribex2004.ini): the temple's own entry, read at start.
CREATE TABLE MasterUserEntry (PostalCode TEXT(8), Address1 TEXT(255), MountainTitle TEXT(50), Sect TEXT(50),
    Tel1 TEXT(20), Tel2 TEXT(20), Tel3 TEXT(20));
