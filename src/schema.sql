-- Tables that the program's plain SQL reads and writes. For keeper N, under the program's folder:
--   N/N.db                          每日库存, 标签打印
--   N/Nmain.db                      销售数据
--   N.ydc/N基础资料.sdf             客户, 供货商
-- and in the working folder "data source=N/N.archive.db3" (archive). Every file may hold every table.

CREATE TABLE IF NOT EXISTS 每日库存 (
    编号 INTEGER PRIMARY KEY,
    商品名称 TEXT,
    最后日期 DATE,
    上次库存数量 REAL,
    上次库存单位 REAL,
    上次库存整件 REAL,
    上次库存零散 REAL,
    本次入库数量 REAL,
    本次入库整件 REAL,
    本次入库零散 REAL,
    本次出库数量 REAL,
    本次出库整件 REAL,
    本次出库零散 REAL,
    本次录入库存数量 REAL,
    本次录入库存整件 REAL,
    本次录入库存零散 REAL,
    本次报损 REAL
);

CREATE TABLE IF NOT EXISTS 标签打印 (
    编号 TEXT PRIMARY KEY,
    单价 REAL,
    发票号 TEXT,
    数量 REAL,
    日期 DATE,
    操作员 TEXT,
    最后日期 DATE
);

CREATE TABLE IF NOT EXISTS 销售数据 (
    编号 INTEGER PRIMARY KEY,
    产品 TEXT,
    数量 REAL,
    日期 DATE,
    操作员 TEXT,
    金额 REAL,
    最后日期 DATE
);

CREATE TABLE IF NOT EXISTS 客户 (
    编号 INTEGER PRIMARY KEY,
    客户 TEXT,
    地址 TEXT,
    新增时间 DATE,
    操作员 TEXT,
    最后日期 DATE
);

CREATE TABLE IF NOT EXISTS 供货商 (
    编号 INTEGER PRIMARY KEY,
    供货商 TEXT,
    地址 TEXT,
    新增时间 DATE,
    操作员 TEXT,
    最后日期 DATE
);

CREATE TABLE IF NOT EXISTS archive (
    id INTEGER PRIMARY KEY,
    label_inbound TEXT,
    label_outbound TEXT,
    label_expire TEXT,
    label_name TEXT,
    label_price REAL,
    label_stock REAL,
    label_introduction TEXT
);
