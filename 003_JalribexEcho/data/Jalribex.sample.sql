-- The sample temple.
INSERT INTO MasterUserEntry VALUES ('100-0001', '東京都千代田区千代田1-1', '光明山', '浄土真宗', '0312345678', '0312345679', '09012345678');
