-- The data of the database parts (013, 023, 038) for the OleDb stand-in (OleDb.vb): the three
-- tables with the columns that their SQL names, and a few made-up rows each.
CREATE TABLE 产品 (
    产品ID INTEGER PRIMARY KEY AUTOINCREMENT,
    产品名称 NVARCHAR(40) NOT NULL,
    供应商ID INT,
    类别ID INT,
    单位数量 NVARCHAR(20),
    单价 DECIMAL DEFAULT 0,
    库存量 SMALLINT DEFAULT 0,
    订购量 SMALLINT DEFAULT 0,
    再订购量 SMALLINT DEFAULT 0,
    中止 BIT NOT NULL DEFAULT 0
);
INSERT INTO 产品 (产品名称, 供应商ID, 类别ID, 单位数量, 单价, 库存量, 订购量, 再订购量, 中止) VALUES
    ('苹果汁', 1, 1, '每箱24瓶', 18, 39, 0, 10, 0),
    ('牛奶', 1, 1, '每箱24瓶', 19, 17, 40, 25, 0),
    ('蕃茄酱', 1, 2, '每箱12瓶', 10, 13, 70, 25, 0),
    ('盐', 2, 2, '每箱12瓶', 22, 53, 0, 0, 0),
    ('麻油', 2, 2, '每箱12瓶', 21.35, 0, 0, 0, 1),
    ('猪肉', 3, 6, '每袋500克', 39, 0, 0, 0, 1),
    ('海苔酱', 4, 8, '每箱24瓶', 62.5, 42, 0, 0, 0);

CREATE TABLE 客户 (
    客户ID NCHAR(5) PRIMARY KEY,
    公司名称 NVARCHAR(40) NOT NULL,
    联系人姓名 NVARCHAR(30),
    联系人头衔 NVARCHAR(30),
    地址 NVARCHAR(60),
    城市 NVARCHAR(15),
    地区 NVARCHAR(15),
    邮政编码 NVARCHAR(10),
    国家 NVARCHAR(15),
    电话 NVARCHAR(24),
    传真 NVARCHAR(24)
);
INSERT INTO 客户 VALUES
    ('KH001', '江河贸易公司', '陈明', '销售经理', '长江路 12 号', '南京', '华东', '210000', '中国', '(025) 81234567', '(025) 81234568'),
    ('KH002', '远山食品', '林静', '采购员', '中山大道 8 号', '南京', '华东', '210001', '中国', '(025) 82345678', '(025) 82345679'),
    ('KH003', '北辰商行', '赵强', '物主', '解放北路 66 号', '天津', '华北', '300010', '中国', '(022) 23456789', '(022) 23456780'),
    ('KH004', '南港百货', '周丽', '市场助理', '滨海路 3 号', '厦门', '华南', '361000', '中国', '(0592) 5123456', '(0592) 5123457'),
    ('KH005', '枫叶进出口', '吴涛', '销售代表', 'Harbour Road 7', 'St. John''s', 'NL', 'A1C 1A1', '加拿大', '(709) 5550101', '(709) 5550102');

CREATE TABLE 雇员 (
    雇员ID INTEGER PRIMARY KEY AUTOINCREMENT,
    姓氏 NVARCHAR(20) NOT NULL,
    名字 NVARCHAR(10) NOT NULL,
    地址 NVARCHAR(60),
    家庭电话 NVARCHAR(24)
);
INSERT INTO 雇员 (姓氏, 名字, 地址, 家庭电话) VALUES
    ('孙', '浩然', '青年路 21 号', '(010) 61230001'),
    ('郑', '雨欣', '和平街 5 号', '(010) 61230002'),
    ('何', '志远', '光明里 17 号', '(010) 61230003');
