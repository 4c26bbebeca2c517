-- Table CGDD (采购订单, purchase orders), the one table that every adapter of frmCGHZB reads.
CREATE TABLE IF NOT EXISTS cgdd (
    ddbh   varchar(50) PRIMARY KEY,
    rq     timestamp,
    gys    varchar(100),
    je     numeric(18, 2),
    jhfs   varchar(50),
    sfkp   varchar(50),
    fplx   varchar(50),
    status varchar(50),
    jbr    varchar(50),
    bm     varchar(50)
);
