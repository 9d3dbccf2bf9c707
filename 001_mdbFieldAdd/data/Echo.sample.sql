-- Sample rows: members 2 and 4 are referenced by no EchoList row.
INSERT INTO EchoBeliever (ID, FamilyName) VALUES (1, '山田'), (2, '山本'), (3, '田中'), (4, '鈴木');
INSERT INTO EchoList (ID, Kaimyou, BelieverID) VALUES (1, '釋浄信', 1), (2, '釋妙華', 3), (3, '釋道雲', 1);
INSERT INTO EchoQuery (ID, Kaimyou, ZokumyoEchoKB) VALUES (1, '釋浄信', -1), (2, '釋妙華', 0);
