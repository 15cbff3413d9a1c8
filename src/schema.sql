-- Tables of the chart of accounts and the getdate() that the form's SQL calls.
-- entrdate and inactdate hold the text the form writes ('yyyyMMdd HH:mm' and the text of Now).
CREATE TABLE glcontrols (
  ctrlcode VARCHAR(50) NOT NULL PRIMARY KEY,
  ctrldesc VARCHAR(100),
  iscancel INT DEFAULT 0
);

CREATE TABLE glaccts (
  brancode INT NOT NULL,
  acctcode VARCHAR(50) NOT NULL,
  acctdesc VARCHAR(50),
  ctrlcode VARCHAR(50),
  ctrldetl INT,
  address VARCHAR(200),
  telno VARCHAR(50),
  mobile VARCHAR(50),
  email VARCHAR(50),
  ntnno VARCHAR(50),
  strno VARCHAR(50),
  srbno VARCHAR(50),
  cnicno VARCHAR(50),
  contpers VARCHAR(50),
  townname VARCHAR(50),
  acctgroup VARCHAR(50),
  accttype VARCHAR(50),
  inactive INT DEFAULT 0,
  inactuser VARCHAR(20),
  inactdate VARCHAR(30),
  iscancel INT DEFAULT 0,
  cancuser VARCHAR(20),
  cancdate DATETIME,
  islocked INT DEFAULT 0,
  entruser VARCHAR(20),
  entrdate VARCHAR(20),
  updtuser VARCHAR(20),
  updtdate DATETIME,
  PRIMARY KEY (brancode, acctcode)
);

CREATE FUNCTION getdate() RETURNS DATETIME NOT DETERMINISTIC RETURN NOW();
