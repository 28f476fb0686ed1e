CREATE TABLE HSCodes (code TEXT, description TEXT);
INSERT INTO HSCodes VALUES ('LIISS', 'License Issued');
INSERT INTO HSCodes VALUES ('LIMOD', 'License Modified');
INSERT INTO HSCodes VALUES ('LIREN', 'License Renewed');
INSERT INTO HSCodes VALUES ('LIEXP', 'License Expired');
INSERT INTO HSCodes VALUES ('LICAN', 'License Cancelled');
