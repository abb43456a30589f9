-- Table GLSalesUnits of the company database, as the form GLSalesUnits reads and writes it.
-- The form writes entrdate / updtdate as text 'yyyyMMdd HH:mm', which no DATETIME column takes.
CREATE TABLE IF NOT EXISTS GLSalesUnits (
    sunitcode   INT NOT NULL PRIMARY KEY,
    sunitdesc   VARCHAR(50),
    sunitprefix VARCHAR(2),
    address     VARCHAR(200),
    telno       VARCHAR(50),
    emailid     VARCHAR(50),
    ntnno       VARCHAR(50),
    gstno       VARCHAR(50),
    srbno       VARCHAR(50),
    iscancel    INT NOT NULL DEFAULT 0,
    islocked    INT NOT NULL DEFAULT 0,
    cancuser    VARCHAR(50),
    cancdate    VARCHAR(20),
    entruser    VARCHAR(50),
    entrdate    VARCHAR(20),
    updtuser    VARCHAR(50),
    updtdate    VARCHAR(20)
);
