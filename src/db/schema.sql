-- The program's database, in plain SQLite form. Each thing is stored once, in one table: products with their stock
-- (产品), documents (仓库单表) and their lines (仓库单子表), suppliers and customers (供应商, 标记 0 = supplier,
-- 1 = customer), categories, specs, units and supplier/customer classes (分类表, by 类型 as 产品分类 writes it),
-- custom fees (自定义费用), invoices (发票记录). Files name these things differently and the given SQL stays, so every
-- other name the code reads or writes for them is a view over that table, its columns named as that SQL names them;
-- where the code inserts, updates or deletes through a view, INSTEAD OF triggers pass the change to the table (the
-- stand-in, stubs/DataStandIn.vb, gives the new row's id after an insert through a view). A column read under a
-- second name in the table itself is a generated column. Names for things that really are separate stay tables.
-- id columns that the code reads back as identities are INTEGER PRIMARY KEY AUTOINCREMENT; numbers are NUMERIC,
-- dates DATETIME, references INTEGER, text TEXT; pictures have no type (bytes or a file name).
-- gitADDPrintList, tMoneyExchanger, tGysMoneyShouZhang, tPurchaseOrderT and tCompanyBarCode are made by the
-- program itself at start-up (src/Form1.6.vb).
CREATE TABLE cuscompany (id INTEGER PRIMARY KEY AUTOINCREMENT, xh NUMERIC);
CREATE TABLE gongsi (chuanzhen TEXT, dianhua TEXT, dizhi TEXT, youxiang TEXT, lianxiren TEXT, gongsi TEXT, gspin TEXT, QQhao TEXT, shouji TEXT, wangzhi TEXT);
CREATE TABLE tCompany (fName TEXT);
CREATE TABLE tGroups (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE tGysList (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE tUsers (ID INTEGER PRIMARY KEY AUTOINCREMENT, fName TEXT, fPwd TEXT, fEm TEXT, fSE TEXT, fPr TEXT, fSu TEXT, fCu TEXT, fIn TEXT, fOu TEXT, fay TEXT, fAc TEXT, tCompanyBarCode TEXT);
CREATE TABLE tb2_Products_Compound (ID INTEGER PRIMARY KEY AUTOINCREMENT, Code TEXT, Title TEXT, Names TEXT, CodeName TEXT, Sort NUMERIC, CodeAD TEXT);
CREATE TABLE 产品_盘点_修正 (fuid INTEGER PRIMARY KEY AUTOINCREMENT, fu产品ID INTEGER, fu修正前库存 NUMERIC, fu库存 NUMERIC, fu操作员 TEXT, fu时间 DATETIME, 备注 TEXT);
CREATE TABLE 产品分类 (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 产品品牌 (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 产品型号 (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 产品类别 (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 仓库单子表 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 仓库单ID INTEGER, 商品ID INTEGER, 退货ID INTEGER, 商品名称 TEXT, 规格1 TEXT, 编号 TEXT, 颜色 TEXT, 位置 TEXT, 用途 NUMERIC, 进出人 TEXT, 合同编号 TEXT, 项目名称 TEXT, 生产日期 DATETIME, 有效日期 DATETIME, 单据日期 DATETIME, 仓管员 TEXT, 备注1 TEXT, 备注2 TEXT, 备注3 TEXT, 备注4 TEXT, 备注5 TEXT, 备注6 TEXT, 件数 NUMERIC, 数量 NUMERIC, 换算率 NUMERIC, 价格 NUMERIC);
CREATE TABLE 仓库单表 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 编号 TEXT, 单据日期 DATETIME, 客户或供应商 TEXT, 仓管员 TEXT, 进出人 TEXT, 合同编号 TEXT, 项目名称 TEXT, 状态 TEXT, 用途 NUMERIC, 数量 NUMERIC, 总额 NUMERIC, 备注 TEXT, 备注1 TEXT, 备注2 TEXT, 备注3 TEXT, 备注4 TEXT, 备注5 TEXT, 备注6 TEXT);
CREATE TABLE 供应商 (id INTEGER PRIMARY KEY AUTOINCREMENT, 编号 INTEGER AS (id), 名称 TEXT, 供应商名称 TEXT AS (名称), 类型 NUMERIC AS (标记), 标记 NUMERIC, 停用 NUMERIC DEFAULT 0, 供应商分类 NUMERIC, 传真 TEXT, 电话 TEXT, 邮箱 TEXT, 工厂地址 TEXT, 网址 TEXT, 联系人 TEXT, 门市地址 TEXT, QQ TEXT, 手机 TEXT);
CREATE TABLE 入库单详细信息备注 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 产品编号 TEXT);
CREATE TABLE 分类表 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 类型 TEXT, 上级编号 NUMERIC DEFAULT 0, 分类名称 TEXT);
CREATE TABLE 单位分类 (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 名称1 (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 商品组合 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 名称 TEXT);
CREATE TABLE 商品组合模板 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 编号 TEXT, 备注 TEXT);
CREATE TABLE 四酿族 (四酿族ID INTEGER PRIMARY KEY AUTOINCREMENT, 全领领人 TEXT, 排序 NUMERIC, 加入时间 DATETIME);
CREATE TABLE 库存22 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 产品id INTEGER, 规格 TEXT, 库存 NUMERIC, 加入时间 DATETIME);
CREATE TABLE 库存日报 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 商品ID INTEGER, 日期 DATETIME, 需重算 NUMERIC DEFAULT 0, 库存 NUMERIC DEFAULT 0);
CREATE TABLE 生产表 (ID INTEGER PRIMARY KEY AUTOINCREMENT, SKU TEXT, 生产数量 NUMERIC, 制单时间 DATETIME);
CREATE TABLE 登录用户 (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 瞎跟全单 (瞎跟全单ID INTEGER PRIMARY KEY AUTOINCREMENT, 项目 TEXT, 排序 NUMERIC, 加入时间 DATETIME);
CREATE TABLE 类别 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 类别编号 TEXT);
CREATE TABLE 系统登录日志 (ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 订单组 (id INTEGER PRIMARY KEY AUTOINCREMENT, 组名 TEXT, 备注 TEXT, 订单编号列表 TEXT, 创建时间 DATETIME);
CREATE TABLE 领料人 (领料人ID INTEGER PRIMARY KEY AUTOINCREMENT, 领料人 TEXT, 排序 NUMERIC, 加入时间 DATETIME);
CREATE TABLE 产品 (id INTEGER PRIMARY KEY AUTOINCREMENT, 产品ID INTEGER AS (id), 商品ID INTEGER AS (id), 类型 TEXT, 状态 TEXT, 商品名称 TEXT, 编码 TEXT, 条码 TEXT, 助记码 TEXT, 规格 TEXT, 单位 TEXT, 类别 TEXT, 单价 NUMERIC, 出库价 NUMERIC, 库存 NUMERIC DEFAULT 0, 库存数量 NUMERIC AS (库存), 件数 NUMERIC DEFAULT 0, 报警数 NUMERIC, 备注 TEXT, 图片前缀 TEXT, 图片, 产品图片, 产品图片地址 TEXT, 自定义1 TEXT, 自定义2 TEXT, 自定义3 TEXT, 自定义4 TEXT, 自定义5 TEXT, 自定义6 TEXT, 颜色 TEXT, 产地 TEXT, 品牌 TEXT, 供应商 TEXT, 期初数量 NUMERIC, 期初单价 NUMERIC, 时间 DATETIME, 过期时间 DATETIME, 保质期 TEXT, 保质期单位 TEXT, 过期提醒 TEXT);
CREATE TABLE 发票记录 (id INTEGER PRIMARY KEY AUTOINCREMENT, 发票ID INTEGER AS (id), 发票记录id INTEGER AS (id), 订货日期 DATETIME, 开票日期 DATETIME, 供应商 TEXT, 供应商名称 TEXT AS (供应商), 订货金额 NUMERIC, 开票金额 NUMERIC, 是否开票 NUMERIC, 备注 TEXT, 添加日期 DATETIME);
CREATE TABLE 自定义费用 (自定义费用ID INTEGER PRIMARY KEY AUTOINCREMENT, 序号 INTEGER AS (自定义费用ID), 日期 DATETIME, 状态 TEXT, 备注 TEXT, 金额 NUMERIC, 总额 NUMERIC AS (金额), 添加时间 DATETIME);
-- Products: other names of 产品. 产品21's 时间 is the expiry date the add tab picks (src/____.7.vb:76).
CREATE VIEW 产品21 AS SELECT id AS cindex, 状态, 报警数, 备注, 编码, 单位, 单位 AS 单位id, 规格, 规格 AS 规格id, 类别, 类别 AS 类别id,
  商品名称 AS 名称, 条码, 助记码, 单价, 库存, 出库价, 产品图片地址, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5, 自定义6, 过期时间 AS 时间, 时间 AS 过期时间, 图片 FROM 产品;
CREATE TRIGGER 产品21_insert INSTEAD OF INSERT ON 产品21 BEGIN
  INSERT INTO 产品 (状态, 报警数, 备注, 编码, 单位, 规格, 类别, 商品名称, 条码, 助记码, 单价, 库存, 出库价, 产品图片地址, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5, 自定义6, 过期时间, 时间, 图片)
  VALUES (NEW.状态, NEW.报警数, NEW.备注, NEW.编码, NEW.单位, NEW.规格, NEW.类别, NEW.名称, NEW.条码, NEW.助记码, NEW.单价, ifnull(nullif(NEW.库存, ''), 0), NEW.出库价, NEW.产品图片地址, NEW.自定义1, NEW.自定义2, NEW.自定义3, NEW.自定义4, NEW.自定义5, NEW.自定义6, NEW.时间, nullif(NEW.过期时间, ''), NEW.图片);
END;
CREATE TRIGGER 产品21_update INSTEAD OF UPDATE ON 产品21 BEGIN
  UPDATE 产品 SET 状态 = NEW.状态, 报警数 = NEW.报警数, 备注 = NEW.备注, 编码 = NEW.编码, 单位 = NEW.单位, 规格 = NEW.规格, 类别 = NEW.类别, 商品名称 = NEW.名称, 条码 = NEW.条码,
    助记码 = NEW.助记码, 单价 = NEW.单价, 库存 = ifnull(nullif(NEW.库存, ''), 0), 出库价 = NEW.出库价, 产品图片地址 = NEW.产品图片地址, 自定义1 = NEW.自定义1, 自定义2 = NEW.自定义2, 自定义3 = NEW.自定义3,
    自定义4 = NEW.自定义4, 自定义5 = NEW.自定义5, 自定义6 = NEW.自定义6, 过期时间 = NEW.时间, 时间 = nullif(NEW.过期时间, ''), 图片 = NEW.图片 WHERE id = OLD.cindex;
END;
CREATE VIEW T产品 AS SELECT id AS ID, id AS Z记录编号, 商品名称 AS aa_产品名称, 颜色 AS aa_颜色, (SELECT 分类名称 FROM 分类表 WHERE ID = 规格) AS aa_大小尺寸, 编码 AS aa_产品编码, (SELECT 分类名称 FROM 分类表 WHERE ID = 单位) AS aa_计量单位, 条码 AS aa_条码,
  单价 AS aa_q批发价, 出库价 AS aa_L零售价, 库存 AS AA_总库存, 库存 AS AA_cangkudangqiankuncun, 期初数量 AS aa_Q期初数量, 期初单价 AS aa_Q期初单价,
  (SELECT max(h.单据日期) FROM 仓库单子表 s JOIN 仓库单表 h ON h.ID = s.仓库单ID WHERE s.商品ID = 产品.id AND h.用途 = 1) AS aa_历史最近一次入仓时间,
  产地 AS aa_产地, 品牌 AS aa_品牌, 供应商 AS aa_供应商, 时间 AS aa_首次入仓时间, 产品图片 AS AA_产品照片, 保质期 AS aa_保质期, 保质期单位 AS aa_保质期单位,
  过期时间 AS aa_过期日期, 过期提醒 AS aa_过期提醒 FROM 产品;
CREATE TRIGGER T产品_update INSTEAD OF UPDATE ON T产品 BEGIN
  UPDATE 产品 SET 商品名称 = NEW.aa_产品名称, 颜色 = NEW.aa_颜色, 编码 = NEW.aa_产品编码, 条码 = NEW.aa_条码, 单价 = NEW.aa_q批发价,
    出库价 = NEW.aa_L零售价, 期初数量 = NEW.aa_Q期初数量, 期初单价 = NEW.aa_Q期初单价, 产地 = NEW.aa_产地, 品牌 = NEW.aa_品牌, 供应商 = NEW.aa_供应商, 产品图片 = NEW.AA_产品照片,
    保质期 = NEW.aa_保质期, 保质期单位 = NEW.aa_保质期单位, 过期时间 = NEW.aa_过期日期, 过期提醒 = NEW.aa_过期提醒 WHERE id = OLD.ID;
END;
CREATE VIEW T产品_历史入仓纪录 AS SELECT id AS ID, id AS 商品ID, 期初数量, 期初单价 FROM 产品;
CREATE VIEW product AS SELECT id AS ID, 商品名称 AS 名称, 备注, 供应商 AS 厂商, 编码, (SELECT 分类名称 FROM 分类表 WHERE ID = 规格) AS 规格, 单位, 类别, 条码, 单价, 出库价, 库存 FROM 产品;
CREATE VIEW 商品表 AS SELECT id AS ID, 商品名称 AS 名称, 类别, 编码, 条码, 助记码, 规格, 单位, 单价, 出库价, 库存, 库存 AS 数量, 件数, 报警数, 备注, 产品图片 AS 图片内容,
  产品图片地址 AS 图片地址, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5, 自定义6 FROM 产品;
CREATE TRIGGER 商品表_update INSTEAD OF UPDATE ON 商品表 BEGIN
  UPDATE 产品 SET 商品名称 = NEW.名称, 类别 = NEW.类别, 编码 = NEW.编码, 条码 = NEW.条码, 助记码 = NEW.助记码, 规格 = NEW.规格, 单位 = NEW.单位, 单价 = NEW.单价, 出库价 = NEW.出库价,
    库存 = CASE WHEN NEW.数量 IS NOT OLD.数量 THEN NEW.数量 ELSE NEW.库存 END, 件数 = NEW.件数, 报警数 = NEW.报警数, 备注 = NEW.备注, 产品图片 = NEW.图片内容, 产品图片地址 = NEW.图片地址,
    自定义1 = NEW.自定义1, 自定义2 = NEW.自定义2, 自定义3 = NEW.自定义3, 自定义4 = NEW.自定义4, 自定义5 = NEW.自定义5, 自定义6 = NEW.自定义6 WHERE id = OLD.ID;
END;
CREATE TRIGGER 商品表_delete INSTEAD OF DELETE ON 商品表 BEGIN DELETE FROM 产品 WHERE id = OLD.ID; END;
-- 生成编码 (src/____.6.vb) takes the highest product code as a number, the digits at its end after any 编码前缀;
-- products without a code have none to give.
CREATE VIEW [0产品中心201812345] AS SELECT CAST(substr(编码, length(rtrim(编码, '0123456789')) + 1) AS INTEGER) AS 编号 FROM 产品 WHERE 编码 <> '';
CREATE VIEW 产品中心 AS SELECT id AS ID, 商品名称 AS 名称, 编码, 规格, 单位, 库存 FROM 产品;
CREATE TRIGGER 产品中心_delete INSTEAD OF DELETE ON 产品中心 BEGIN DELETE FROM 产品 WHERE id = OLD.ID; END;
CREATE VIEW 产品表_import AS SELECT id AS ID, 商品名称 AS 名称, 编码, 条码, 助记码, 规格, 单位, 类别, 单价, 出库价, 库存, 备注, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5, 自定义6 FROM 产品;
CREATE VIEW 产品信息表 AS SELECT id AS ID, 商品名称 AS 名称, 编码 AS 品号, 条码, 规格 FROM 产品;
CREATE VIEW 产品信息 AS SELECT id AS ID, id AS 产品编号, 商品名称 AS Form_产品名称, NULL AS Form_仓库, NULL AS Form_仓库2, 单价 AS 价格1, 出库价 AS 出库价格, 单价 AS 成本价,
  规格 AS Form_型号, 编码 AS 货号, 产品图片 AS Form_图片, 产品图片地址 AS 图片路径, 备注, NULL AS 附件 FROM 产品;
CREATE VIEW tb_Products AS SELECT id AS ID, 商品名称 AS Title, 编码 AS Code, 规格 AS Spec, 单位 AS Unit, 单价 AS Price FROM 产品;
CREATE VIEW 产品管理 AS SELECT id AS 编号, 商品名称 AS 名称, 条码 AS barcode, 助记码 AS Pym, NULL AS Wbm, 条码 AS 产品条码, 助记码 AS 拼音代码, NULL AS 五笔代码, 产品图片,
  规格, 单位, 单价, 出库价, 库存 FROM 产品;
CREATE VIEW 库存物品 AS SELECT id AS 商品id, 编码 AS 商品编号, 商品名称, 类别 AS 分类关系, 库存 AS 合计, 单位 AS 单位名称, 助记码 AS 字母编码 FROM 产品;
CREATE VIEW 库存报警 AS SELECT * FROM 产品 WHERE 库存 <= 报警数;
CREATE VIEW spk AS SELECT id AS ID, 出库价 AS ckj, 单价 AS rkj, 备注, 库存, NULL AS 组合编号 FROM 产品;
CREATE VIEW shangpsj AS SELECT id AS ID, 条码 AS tm, 助记码 AS zjbm, id AS cpbh, 类别 AS cplbid, NULL AS jslv, 供应商 AS chckjle, NULL AS scbh, 商品名称 AS cpmch, 规格 AS gg FROM 产品;
CREATE VIEW 成本单价 AS SELECT id AS ID, id AS 商品ID, 编码 AS 商品自定义编号, 商品名称, 条码 AS 国条码, 规格, 出库价 AS 零售价格, NULL AS 最低售价, NULL AS VIP价格, 出库价 AS 批发价格,
  单价 AS 成本单价, 供应商, 类别 AS 类别编号, NULL AS 二级类编号 FROM 产品;

-- Documents (仓库单表, 用途 1 = inbound, 2 = outbound) and their lines (仓库单子表): other names.
CREATE VIEW 入库单 AS SELECT ID, 编号 AS 单据编号, ID AS 入库单ID, NULL AS 产品编号, 用途, 单据日期, 客户或供应商 FROM 仓库单表;
CREATE TRIGGER 入库单_insert INSTEAD OF INSERT ON 入库单 BEGIN
  INSERT INTO 仓库单表 (编号, 用途, 单据日期, 客户或供应商) VALUES (NEW.单据编号, NEW.用途, NEW.单据日期, NEW.客户或供应商);
END;
CREATE TRIGGER 入库单_delete INSTEAD OF DELETE ON 入库单 BEGIN DELETE FROM 仓库单表 WHERE ID = OLD.ID; END;
CREATE VIEW 入库商品记录 AS SELECT ID, 仓库单ID AS 入库单ID, 商品ID, 商品名称, 数量, 价格 FROM 仓库单子表;
CREATE TRIGGER 入库商品记录_delete INSTEAD OF DELETE ON 入库商品记录 BEGIN DELETE FROM 仓库单子表 WHERE ID = OLD.ID; END;
CREATE VIEW 出入库单 AS SELECT ID, 编号 AS 出入库编号, 用途, 单据日期, 客户或供应商 FROM 仓库单表;
CREATE TRIGGER 出入库单_delete INSTEAD OF DELETE ON 出入库单 BEGIN DELETE FROM 仓库单表 WHERE ID = OLD.ID; END;
CREATE VIEW 出入库单支持 AS SELECT ID, 仓库单ID, 商品ID, 数量 FROM 仓库单子表;
CREATE TRIGGER 出入库单支持_delete INSTEAD OF DELETE ON 出入库单支持 BEGIN DELETE FROM 仓库单子表 WHERE ID = OLD.ID; END;
-- Form1's delete of selected documents (src/Form1.13.vb): a document's lines by its ID (出库单号, 入库单号), each
-- product's stock by its ID (SKU).
-- 入库单's 旧单据编号 (src/___.15.vb:253) reads an old document's lines from 出入库大写: FD the document, FB the product.
CREATE VIEW 出入库大写 AS SELECT ID, 仓库单ID AS FD, 商品ID AS FB, 数量 FROM 仓库单子表;
-- Form1's delete-selected (src/Form1.13.vb) deletes by the number its list shows (编号, column 内部单号) through 入库明细/出库明细,
-- which only that code reads: their 入库单号/出库单号 is that number, and the document goes with its last line.
CREATE VIEW 入库明细 AS SELECT s.ID, CAST(h.编号 AS INTEGER) AS 入库单号, s.仓库单ID, s.商品ID AS SKU, s.数量 AS 入库数量 FROM 仓库单子表 s JOIN 仓库单表 h ON h.ID = s.仓库单ID;
CREATE VIEW 出库明细 AS SELECT s.ID, CAST(h.编号 AS INTEGER) AS 出库单号, s.仓库单ID, s.商品ID AS SKU, s.数量 AS 出库数量 FROM 仓库单子表 s JOIN 仓库单表 h ON h.ID = s.仓库单ID;
CREATE TRIGGER 入库明细_delete INSTEAD OF DELETE ON 入库明细 BEGIN
  DELETE FROM 仓库单子表 WHERE ID = OLD.ID;
  DELETE FROM 仓库单表 WHERE ID = OLD.仓库单ID AND NOT EXISTS (SELECT 1 FROM 仓库单子表 WHERE 仓库单ID = OLD.仓库单ID);
END;
CREATE TRIGGER 出库明细_delete INSTEAD OF DELETE ON 出库明细 BEGIN
  DELETE FROM 仓库单子表 WHERE ID = OLD.ID;
  DELETE FROM 仓库单表 WHERE ID = OLD.仓库单ID AND NOT EXISTS (SELECT 1 FROM 仓库单子表 WHERE 仓库单ID = OLD.仓库单ID);
END;
CREATE VIEW 表单明细 AS SELECT id AS ID, id AS SKU, 商品名称, 库存 AS 库存数量 FROM 产品;
CREATE TRIGGER 表单明细_update INSTEAD OF UPDATE ON 表单明细 BEGIN UPDATE 产品 SET 库存 = NEW.库存数量 WHERE id = OLD.ID; END;
-- Form1's document lists and totals (入库标识 is 用途; 末付额 is the amount of an unpaid one, 状态 0).
CREATE VIEW 入库信息 AS SELECT ID AS 入库ID, 用途 AS 入库标识, 编号, 编号 AS 单号, 单据日期, 客户或供应商 AS 客户名称,
  (SELECT g.id FROM 供应商 g WHERE g.名称 = 仓库单表.客户或供应商) AS 客户编号, 进出人 AS 发货人, 合同编号 AS 入库批次, 仓管员 AS 验收人,
  合同编号, 项目名称, 仓管员 AS 制单人, 进出人 AS 进料负责人, 数量 AS 合计数量, 数量 AS 合计售出数量, 数量 AS 合计进料数量, 总额 AS 合计金额,
  CASE WHEN 状态 = 0 THEN 总额 ELSE 0 END AS 末付额, 0 AS 开始抵消额, NULL AS 付款期限, 状态, 备注,
  CASE 用途 WHEN 1 THEN '入库单' WHEN 2 THEN '出库单' END AS 单据类型 FROM 仓库单表;
CREATE VIEW 客户名称 AS SELECT * FROM 入库信息;
CREATE VIEW 供应商名称 AS SELECT * FROM 入库信息;
-- Form1's by-product list: document lines, file_地区hh true for inbound ones. Its search reads 入库批次 … 备注 (the line's),
-- its date filters 单据日期; the document list hands on its own filter (客户名称 … 末付额 as 入库信息 has them).
CREATE VIEW file_入库单 AS SELECT s.ID, s.仓库单ID, s.商品ID, h.用途, h.用途 = 1 AS file_地区hh, '' AS file_类型coad, s.数量 AS file_storen, h.仓管员 AS file_makeperson,
  h.单据日期 AS file_indate, h.单据日期 AS datead, p.类别 AS file_goodsclass, s.商品名称 AS file_goodstype, s.规格1 AS file_spgg, s.编号 AS file_code, p.单位 AS file_jldw,
  s.数量 AS file_amount, s.价格 AS file_PurchasePrice, s.数量 * s.价格 AS file_PurchaseSum, s.位置 AS file_storefloor, s.件数 AS file_PackingAmount, p.出库价 AS file_SalePrice,
  s.数量 * p.出库价 AS file_SaleSum, s.生产日期 AS file_Productdate, s.有效日期 AS file_Periodvalidity, s.备注1 AS file_goodsbz, h.客户或供应商 AS file_SupplierName,
  NULL AS file_Kh_Tel, NULL AS file_Kh_Email, NULL AS file_khkh_code, NULL AS file_ActualWeight, 0 AS file_ActualL, NULL AS file_ActualW, NULL AS file_ActualHe,
  NULL AS file_ysfs, NULL AS file_kdipzhm, p.产品图片 AS image,
  s.合同编号 AS 入库批次, s.商品名称, s.编号 AS 商品编号, s.规格1 AS 规格, p.产地, s.备注1 AS 备注,
  d.单据日期, d.客户名称, d.客户编号, d.发货人, d.单号, d.验收人, d.状态, d.合计金额, d.末付额
  FROM 仓库单子表 s JOIN 仓库单表 h ON h.ID = s.仓库单ID JOIN 入库信息 d ON d.入库ID = s.仓库单ID LEFT JOIN 产品 p ON p.id = s.商品ID;
-- A product's movements (商品详细历史记录): its document lines.
CREATE VIEW 产品_记录 AS SELECT s.ID, s.商品ID, s.仓库单ID AS 订单表单ID, s.商品名称, CASE WHEN h.用途 = 1 THEN s.数量 ELSE 0 END AS 入库,
  CASE WHEN h.用途 = 2 THEN s.数量 ELSE 0 END AS 出库, h.单据日期 AS 时间, s.规格1 AS 规格, (SELECT 分类名称 FROM 分类表 WHERE ID = p.单位) AS 单位, s.价格 AS 单价, s.数量 * s.价格 AS 金额, NULL AS 库存结余,
  CASE h.用途 WHEN 1 THEN '入库' WHEN 2 THEN '出库' ELSE '其他' END AS 类型, h.用途 AS 标识, h.编号, h.备注
  FROM 仓库单子表 s JOIN 仓库单表 h ON h.ID = s.仓库单ID LEFT JOIN 产品 p ON p.id = s.商品ID;
-- The lines of a document for printing (单据ID is the document).
CREATE VIEW 产品入库单 AS SELECT s.ID, s.仓库单ID AS 单据ID, s.商品ID, s.商品名称, s.规格1 AS 规格, s.编号, s.颜色, s.位置, s.数量, s.件数, s.价格, s.数量 * s.价格 AS 金额,
  s.生产日期, s.有效日期, s.备注1, s.备注2, s.备注3, s.备注4, s.备注5, s.备注6, p.单位, p.条码, h.编号 AS 单据编号, h.单据日期, h.客户或供应商, h.仓管员, h.进出人
  FROM 仓库单子表 s LEFT JOIN 仓库单表 h ON h.ID = s.仓库单ID LEFT JOIN 产品 p ON p.id = s.商品ID;
CREATE TRIGGER 产品入库单_insert INSTEAD OF INSERT ON 产品入库单 BEGIN
  INSERT INTO 仓库单子表 (仓库单ID, 商品ID, 商品名称, 数量, 价格) VALUES (NEW.单据ID, NEW.商品ID, NEW.商品名称, NEW.数量, NEW.价格);
END;
CREATE TRIGGER 产品入库单_delete INSTEAD OF DELETE ON 产品入库单 BEGIN DELETE FROM 仓库单子表 WHERE ID = OLD.ID; END;
-- Outbound documents for profit analysis and saved orders for order merge (客户名称 there is the kind the merge
-- form asks for: 出库信息 outbound, 库存信息 inbound; the customer is 订单单位).
CREATE VIEW 出货单主 AS SELECT ID, 编号 AS 单据编号, 单据日期, 单据日期 AS 发生日期, 项目名称 AS 名称, 客户或供应商 AS 客户名称, 合同编号, 仓管员, 进出人 AS 进出料人, 数量, 总额,
  CASE WHEN 状态 = 0 THEN '未付款' ELSE '已付款' END AS 付款状态, 备注 FROM 仓库单表 WHERE 用途 = 2;
-- Inbound documents for profit analysis's purchase side (经手人 is the storekeeper its grid shows).
CREATE VIEW 进货信息 AS SELECT ID, 编号, 编号 AS 单据编号, 单据日期, 单据日期 AS 发生日期, 项目名称, 项目名称 AS 名称, 客户或供应商 AS 客户名称, 合同编号, 仓管员, 仓管员 AS 经手人,
  进出人 AS 进出料人, 数量, 总额, CASE WHEN 状态 = 0 THEN '未付款' ELSE '已付款' END AS 付款状态, 备注 FROM 仓库单表 WHERE 用途 = 1;
CREATE VIEW SellOrder AS SELECT ID, 0 AS 合并订单, CASE WHEN 用途 = 2 THEN '出库信息' ELSE '库存信息' END AS 客户名称, 用途 AS 标识, 项目名称, 单据日期, 仓管员,
  客户或供应商 AS 订单单位, 进出人 AS 进出料人, 备注, 合同编号, 总额, 数量, 编号, NULL AS 上级 FROM 仓库单表;
CREATE VIEW SellOrder客户信息 AS SELECT * FROM SellOrder;
CREATE VIEW SellOrder出货信息 AS SELECT * FROM SellOrder;

-- Suppliers and customers: other names of 供应商.
CREATE VIEW 供应商_联系人 AS SELECT id AS ID, 名称 AS 公司名称, 联系人 AS 姓名, 标记 AS 分类, 供应商分类 AS 物品分类, 传真, 电话, 邮箱, 工厂地址, 网址, 门市地址, QQ, 手机 FROM 供应商;
CREATE TRIGGER 供应商_联系人_insert INSTEAD OF INSERT ON 供应商_联系人 BEGIN
  INSERT INTO 供应商 (名称, 联系人, 标记, 供应商分类, 传真, 电话, 邮箱, 工厂地址, 网址, 门市地址, QQ, 手机)
  VALUES (NEW.公司名称, NEW.姓名, ifnull(NEW.分类, 0), NEW.物品分类, NEW.传真, NEW.电话, NEW.邮箱, NEW.工厂地址, NEW.网址, NEW.门市地址, NEW.QQ, NEW.手机);
END;
CREATE VIEW 供应商管理 AS SELECT id AS ID, 标记 AS 编号, 名称, 名称 AS 仓库名称, 联系人, 电话, 手机 FROM 供应商 WHERE 标记 = 0 AND 停用 = 0;
CREATE VIEW 客户管理 AS SELECT id AS ID, 标记 AS 编号, 名称, 名称 AS 仓库名称, 联系人, 电话, 手机 FROM 供应商 WHERE 标记 = 1 AND 停用 = 0;
-- 入库单's name type-ahead reads [开关] by 编号 (0 suppliers, 1 customers) and 仓库名称 (src/___.12.vb:48).
CREATE VIEW 开关 AS SELECT id AS ID, 标记 AS 编号, 名称, 名称 AS 仓库名称 FROM 供应商 WHERE 停用 = 0;
CREATE VIEW 客户中心 AS SELECT id AS ID, 名称, 联系人, 电话, 手机 FROM 供应商 WHERE 标记 = 1;
CREATE TRIGGER 客户中心_delete INSTEAD OF DELETE ON 客户中心 BEGIN DELETE FROM 供应商 WHERE id = OLD.ID; END;
CREATE VIEW Info AS SELECT id AS ID, 名称, 名称 AS 公司名称, 联系人, 手机 AS 手机号码, 电话 AS 联系电话, 传真, 门市地址 AS 公司地址, 网址 AS 公司网址, 邮箱, QQ AS QQ号码,
  NULL AS 邮政编号, NULL AS 邮编, 标记 FROM 供应商;
CREATE VIEW 单位信息 AS SELECT id AS ID, 名称 AS 单位名称, 联系人, 供应商分类 AS 分类, NULL AS 行业, NULL AS 等级, 门市地址 AS 地址, 名称 AS 抬头, 电话, NULL AS 微信, 传真,
  NULL AS 收款方式 FROM 供应商;
CREATE VIEW 供应商以及客户表 AS SELECT id, 名称 AS 供应商, NULL AS 付款方式, 传真, 门市地址 AS 地址, NULL AS 密码, NULL AS 应收总额, NULL AS 开户行, NULL AS 收款单号,
  NULL AS 账号, NULL AS 邮编, NULL AS 预付款, 联系人, 电话, 手机, 名称 AS 供应商id, 名称 AS 客户id FROM 供应商;

-- Categories: 分类表 holds every kind by 类型 as 产品分类 (src/____.vb) writes it; other names are views of one kind.
CREATE VIEW 供应商分类 AS SELECT ID AS id, 分类名称 AS 名称, 分类名称 AS 分类, 0 AS 停用, 类型, 上级编号 FROM 分类表 WHERE 类型 IN ('供应商分类', '客户分类');
CREATE VIEW 分类 AS SELECT ID AS 分类id, 分类名称, 上级编号 FROM 分类表 WHERE 类型 = '产品分类';
CREATE VIEW 产品类别表 AS SELECT ID, 分类名称 AS 类别名称, 上级编号 AS 父ID FROM 分类表 WHERE 类型 = '产品分类';
CREATE TRIGGER 产品类别表_insert INSTEAD OF INSERT ON 产品类别表 BEGIN
  INSERT INTO 分类表 (类型, 上级编号, 分类名称) VALUES ('产品分类', ifnull(NEW.父ID, 0), NEW.类别名称);
END;
CREATE VIEW 产品规格表 AS SELECT ID, 分类名称 AS 规格名称 FROM 分类表 WHERE 类型 = '产品规格';
CREATE TRIGGER 产品规格表_insert INSTEAD OF INSERT ON 产品规格表 BEGIN INSERT INTO 分类表 (类型, 上级编号, 分类名称) VALUES ('产品规格', 0, NEW.规格名称); END;
CREATE VIEW 规格 AS SELECT ID, 分类名称 AS 名称 FROM 分类表 WHERE 类型 = '产品规格';
CREATE TRIGGER 规格_insert INSTEAD OF INSERT ON 规格 BEGIN INSERT INTO 分类表 (类型, 上级编号, 分类名称) VALUES ('产品规格', 0, NEW.名称); END;
CREATE VIEW 产品数量单位表 AS SELECT ID, 分类名称 AS 数量单位名称 FROM 分类表 WHERE 类型 = '产品单位';
CREATE TRIGGER 产品数量单位表_insert INSTEAD OF INSERT ON 产品数量单位表 BEGIN INSERT INTO 分类表 (类型, 上级编号, 分类名称) VALUES ('产品单位', 0, NEW.数量单位名称); END;
CREATE VIEW 单位 AS SELECT ID, 分类名称 AS 名称 FROM 分类表 WHERE 类型 = '产品单位';
CREATE TRIGGER 单位_insert INSTEAD OF INSERT ON 单位 BEGIN INSERT INTO 分类表 (类型, 上级编号, 分类名称) VALUES ('产品单位', 0, NEW.名称); END;
CREATE TRIGGER 单位_delete INSTEAD OF DELETE ON 单位 BEGIN DELETE FROM 分类表 WHERE ID = OLD.ID; END;

-- Operators: tUsers under the names 员工信息 (list, delete), 添加操作员vb (edit, name check) read; rights fSE 公司, fEm 员工,
-- fPr 分类, fSu 供应商, fCu 商品, fIn 入库, fOu 出库, fay 汇总, fAc 程序设置, tCompanyBarCode 利润分析.
CREATE VIEW 员工信息数据 AS SELECT ID, '是' AS 信息输入者, fName AS 管理员姓名, CASE WHEN fName = '管理员' THEN '管理员' ELSE '操作员' END AS 操作员类型,
  fSu AS 供应商, fIn AS 入库, fSE AS 公司信息, fOu AS 出库, fPr AS 分类信息, fEm AS 员工, fCu AS 商品中心, fay AS 汇总, fAc AS 程序设置 FROM tUsers;
CREATE TRIGGER 员工信息数据_delete INSTEAD OF DELETE ON 员工信息数据 BEGIN DELETE FROM tUsers WHERE ID = OLD.ID; END;
CREATE VIEW [11操作员信息] AS SELECT ID AS id, fName AS 姓名, fSu AS 供应商信息, fIn AS 入库信息, fSE AS 公司信息, fOu AS 出库信息, fPr AS 分类信息,
  CASE WHEN tCompanyBarCode + 0 <> 0 THEN '是' ELSE '' END AS 利润分析说明书, fEm AS 员工, fCu AS 商品信息, fay AS 汇总信息, fAc AS 程序设置 FROM tUsers;
CREATE VIEW 员工 AS SELECT ID, fName AS 员工姓名 FROM tUsers;

-- Custom fees: the add form writes 自定义默认费用, the list reads 自定义费用.
CREATE VIEW 自定义默认费用 AS SELECT 自定义费用ID AS ID, 日期, 状态, 备注, 金额, 添加时间 FROM 自定义费用;
CREATE TRIGGER 自定义默认费用_insert INSTEAD OF INSERT ON 自定义默认费用 BEGIN
  INSERT INTO 自定义费用 (日期, 状态, 备注, 金额, 添加时间) VALUES (NEW.日期, NEW.状态, NEW.备注, NEW.金额, NEW.添加时间);
END;
CREATE TRIGGER 自定义默认费用_update INSTEAD OF UPDATE ON 自定义默认费用 BEGIN
  UPDATE 自定义费用 SET 日期 = NEW.日期, 状态 = NEW.状态, 备注 = NEW.备注, 金额 = NEW.金额, 添加时间 = NEW.添加时间 WHERE 自定义费用ID = OLD.ID;
END;
-- Profit analysis reads the paid-out fees (出账(-)) as 自定义费用支出 and the received ones (入账(+)) as 自定义费用收取.
CREATE VIEW 自定义费用支出 AS SELECT 自定义费用ID AS ID, 自定义费用ID AS 自定义费用支出_ID, 自定义费用ID AS 自定义费用支出_自定义费用ID, 日期 AS 自定义费用支出_日期,
  金额 AS 自定义费用支出_金额, 状态 AS 自定义费用支出_状态, 备注 AS 自定义费用支出_备注 FROM 自定义费用 WHERE 状态 = '出账(-)';
CREATE VIEW 自定义费用收取 AS SELECT 自定义费用ID AS ID, 自定义费用ID, 日期 AS 发生日期, 金额 AS 收取金额, 状态 AS 付款状态, 备注 FROM 自定义费用 WHERE 状态 = '入账(+)';

-- Stocktake corrections, read by 盘点详细 under another name.
CREATE VIEW 盘点修正记录表 AS SELECT fuid AS ID, fu产品ID AS 商品id, fu时间 AS 修正日期, fu修正前库存 AS 修正前库存, fu库存 AS 修正库存, fu操作员 AS 修正人, 备注 FROM 产品_盘点_修正;
CREATE VIEW View_出入库详细 AS
  SELECT s.ID AS id, s.仓库单ID AS 父id, s.商品ID AS 商品id, h.单据日期 AS 单据日期, h.客户或供应商 AS 客户名称, h.编号 AS 编号,
         h.备注 AS 备注, h.仓管员 AS 仓管员, s.数量 AS 数量, s.数量 * s.价格 AS 总额, h.用途 AS 标识, NULL AS 入库结余库存
  FROM 仓库单子表 s JOIN 仓库单表 h ON h.ID = s.仓库单ID;
-- The operator that a new database starts with (the name Form1_Load's auto-login uses): empty password, every right.
INSERT INTO tUsers (fName, fPwd, fEm, fSE, fPr, fSu, fCu, fIn, fOu, fay, fAc, tCompanyBarCode)
  VALUES ('管理员', '', '1,1,1,1', '1,1,1,1', '1,1,1,1', '1,1,1,1', '1,1,1,1', '1,1,1,1', '1,1,1,1', '1,1,1,1', '1,1,1,1', '1');
