-- Tables of the I/C Item Controls form. The times are stored as text, as the form writes them.
CREATE TABLE IF NOT EXISTS ICItemCtrl (
  ctrlcode  VARCHAR(10) NOT NULL PRIMARY KEY,
  ctrldesc  VARCHAR(50),
  opnstkdr  VARCHAR(20),
  purccode  VARCHAR(20),
  salecode  VARCHAR(20),
  conscode  VARCHAR(20),
  servcode  VARCHAR(20),
  ctrltype  INT,
  inactive  INT,
  inactuser VARCHAR(20),
  inactdttm VARCHAR(30),
  iscancel  INT,
  cancuser  VARCHAR(20),
  cancdttm  VARCHAR(30),
  islocked  INT,
  entruser  VARCHAR(20),
  entrdttm  VARCHAR(30),
  updtuser  VARCHAR(20),
  updtdttm  VARCHAR(30)
);

CREATE TABLE IF NOT EXISTS GLChrtAcct (
  acctcode VARCHAR(20) NOT NULL PRIMARY KEY,
  acctdesc VARCHAR(100)
);
