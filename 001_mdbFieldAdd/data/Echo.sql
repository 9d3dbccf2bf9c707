-- Echo database (C:\JalribexEcho\JalribexEcho.mdb, the EchoFileName setting) as it stands before
-- the database check: the columns up to EchoList.BelieverID. The check adds the rest, and changes
-- EchoQuery.ZokumyoEchoKB to TEXT(2).
CREATE TABLE EchoList (ID LONG PRIMARY KEY, Kaimyou TEXT(50), ToubaKB BIT, DeathDate DATETIME, Zokugara TEXT(50),
    DeathAge LONG, BelieverName TEXT(50), BelieverNameKana TEXT(50), Sex TEXT(50), JapanYear TEXT(50),
    Seireki LONG, Tuki LONG, Hi LONG, SeshuKana TEXT(50), OldID LONG, Kingaku LONG, BelieverID LONG);
CREATE TABLE EchoQuery (ID LONG PRIMARY KEY, Kaimyou TEXT(50), ToubaKB BIT, DeathDate DATETIME, Zokugara TEXT(50),
    DeathAge LONG, BelieverName TEXT(50), BelieverNameKana TEXT(50), Sex TEXT(50), JapanYear TEXT(50),
    Seireki LONG, Tuki LONG, Hi LONG, ZokumyoEchoKB BIT, OldID LONG, Kingaku LONG);
CREATE TABLE EchoBeliever (ID LONG PRIMARY KEY, FamilyName TEXT(50), Assortment TEXT(50), AcreCD LONG,
    AcreName TEXT(50), AcreLine TEXT(50), AcreNo TEXT(50), SeshuKana TEXT(50));
