-- 发货单打印软件的数据库结构：数据库文件不存在时由 数据访问.连接字符串 建立。

-- 发货单（订单）与它的产品行（详情.费用ID = 订单.id）
CREATE TABLE 订单 (id INTEGER PRIMARY KEY AUTOINCREMENT, 编号 TEXT, 单据 TEXT, 合同 TEXT, 结账方式 TEXT, 客户id TEXT, 状态 TEXT, 送货车 TEXT,
  送货地址 TEXT, 送货日期 TEXT, 物流 TEXT, 制表人 TEXT, 制表日期 TEXT DEFAULT (datetime('now','localtime')), 总额 TEXT, 数量 TEXT, 运费 TEXT, 优惠 TEXT,
  优惠后总额 TEXT, 打印模板 TEXT, 自定义 TEXT, 备注 TEXT, 备注1 TEXT, 备注2 TEXT, 备注3 TEXT, 备注4 TEXT, 备注5 TEXT, 备注6 TEXT);
CREATE TABLE 详情 (id INTEGER PRIMARY KEY AUTOINCREMENT, 费用ID INTEGER, 客户ID TEXT, 名称 TEXT, 编号 TEXT, 单位 TEXT, 金额 TEXT, 单价 TEXT, 型号 TEXT,
  数量 TEXT, 厚度 TEXT, 备注1 TEXT, 备注2 TEXT, 备注3 TEXT, 备注4 TEXT, 备注5 TEXT, 备注6 TEXT, 备注7 TEXT, 备注8 TEXT, 备注9 TEXT, 备注10 TEXT,
  备注11 TEXT, 备注12 TEXT, 备注13 TEXT, 备注14 TEXT, 备注15 TEXT, 备注16 TEXT, 备注17 TEXT);

-- 客户与客户分类（SJid 为上级分类的 ID，0 为顶级）
CREATE TABLE 客户资料表 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 客户编码 TEXT, 客户名称 TEXT, 拼音编码 TEXT, 联系人 TEXT, 手机 TEXT, 电话 TEXT, 传真 TEXT,
  送货地址 TEXT, 更多送货地址 TEXT, QQ TEXT, 邮箱 TEXT, 网站 TEXT, 法人代表 TEXT, 开户银行 TEXT, 银行开户名称 TEXT, 银行帐号 TEXT, 注册资金 TEXT,
  公司类型 TEXT, 所属分类 TEXT, 业务员ID TEXT, 备注 TEXT, 自定义1 TEXT, 自定义2 TEXT, 自定义3 TEXT, 自定义4 TEXT, 自定义5 TEXT, 自定义6 TEXT);
CREATE TABLE All_Type (ID INTEGER PRIMARY KEY AUTOINCREMENT, ClassName TEXT, SJid INTEGER DEFAULT 0);

-- 产品、产品分类与产品属性列表（内容 以 "|" 连接）
CREATE TABLE 产品表 (索引 INTEGER PRIMARY KEY AUTOINCREMENT, 产品名称 TEXT, 拼音编码 TEXT, 所属分类 TEXT, 型号 TEXT, 规格 TEXT, 单位 TEXT, 色泽 TEXT,
  产地 TEXT, 供应商 TEXT, 材质 TEXT, 包装方式 TEXT, 条码 TEXT, 重量 TEXT, 成本价 REAL, 销售价 REAL, 销售价2 REAL, 是否系列 TEXT, 产品图片 TEXT,
  自定义1 TEXT, 自定义2 TEXT, 自定义3 TEXT, 自定义4 TEXT, 自定义5 TEXT, 自定义6 TEXT);
CREATE TABLE 分类 (ID INTEGER PRIMARY KEY AUTOINCREMENT, ClassName TEXT, SJid INTEGER DEFAULT 0);
CREATE TABLE 产品属性 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 属性 TEXT, 内容 TEXT);

-- 公司资料（只有一行）、部门、职务、业务员
CREATE TABLE companydata (id INTEGER PRIMARY KEY AUTOINCREMENT, 公司全称 TEXT, 公司简称 TEXT, 英文名 TEXT, 法人 TEXT, 地址 TEXT, 电话 TEXT, 傅真 TEXT,
  mobile TEXT, qq TEXT, Email TEXT, 网站 TEXT, 公司商标 TEXT, 开户名称 TEXT, 开户银行 TEXT, 银行帐户 TEXT, 税务号 TEXT);
INSERT INTO companydata (公司全称) VALUES ('');
CREATE TABLE bubenzhanghao (id INTEGER PRIMARY KEY AUTOINCREMENT, 部门名称 TEXT, 上级部门 INTEGER DEFAULT 0);
CREATE TABLE tb_zhiWu (职务ID INTEGER PRIMARY KEY AUTOINCREMENT, 职务名称 TEXT);
CREATE TABLE 业务员 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 姓名 TEXT);

-- 结账方式与送货车列表（"|" 连接，只有一行）
CREATE TABLE 自定义 (id INTEGER PRIMARY KEY AUTOINCREMENT, 结账方式 TEXT, 送货车 TEXT);

-- 主窗口的历史单据列表（读取订单）用英文列名读订单，连同客户与业务员
CREATE VIEW wms_ckd AS SELECT o.id AS id, o.编号 AS ddno, o.送货日期 AS psdate, o.状态 AS bstart, y.姓名 AS pp1, c.客户名称 AS Company,
  c.联系人 AS name, c.手机 AS mobile, CAST(o.总额 AS REAL) AS summoney, o.备注 AS comment, o.备注1 AS pp2, o.备注2 AS pp4, o.备注3 AS pp5, o.备注4 AS pp6,
  o.备注5 AS pp7, o.备注6 AS pp8, o.客户id AS 客户id, o.物流 AS 业务员id, o.制表日期 AS 制表日期
  FROM 订单 o LEFT JOIN 客户资料表 c ON c.ID = o.客户id LEFT JOIN 业务员 y ON y.ID = o.物流;

-- 批量导入客户的业务员下拉框（客户名称 为业务员的名字，md 为其 ID）
CREATE VIEW 客户表 AS SELECT ID AS md, 姓名 AS 客户名称 FROM 业务员;

-- 产品管理保存时写的属性列表（一行六列，以 "，" 连接）即 产品属性 中各属性以 "|" 连接的 内容；
-- 保存时把送来的值中列表还没有的加到列表后面，不删去列表里已有的值（SQLite 的触发器里不能用 WITH，所以用 json_each 拆开）
CREATE VIEW 产品属性表 AS SELECT (SELECT 内容 FROM 产品属性 WHERE 属性='产地') AS 产地, (SELECT 内容 FROM 产品属性 WHERE 属性='单位') AS 单位,
  (SELECT 内容 FROM 产品属性 WHERE 属性='供应商') AS 供应商, (SELECT 内容 FROM 产品属性 WHERE 属性='规格') AS 规格,
  (SELECT 内容 FROM 产品属性 WHERE 属性='色泽') AS 色泽, (SELECT 内容 FROM 产品属性 WHERE 属性='型号') AS 型号;
CREATE TRIGGER 产品属性表_保存 INSTEAD OF UPDATE ON 产品属性表 BEGIN
  INSERT INTO 产品属性(属性,内容) SELECT 名, '' FROM (SELECT '产地' AS 名 UNION ALL SELECT '单位' UNION ALL SELECT '供应商' UNION ALL SELECT '规格' UNION ALL SELECT '色泽' UNION ALL SELECT '型号')
    WHERE 名 NOT IN (SELECT 属性 FROM 产品属性);
  UPDATE 产品属性 SET 内容 = 内容 || coalesce((SELECT CASE WHEN 内容 <> '' AND substr(内容, -1) <> '|' THEN '|' ELSE '' END || group_concat(值, '|') || '|'
    FROM (SELECT DISTINCT trim(value) AS 值 FROM json_each('["' || replace(replace(replace(CASE 属性 WHEN '产地' THEN NEW.产地 WHEN '单位' THEN NEW.单位
      WHEN '供应商' THEN NEW.供应商 WHEN '规格' THEN NEW.规格 WHEN '色泽' THEN NEW.色泽 ELSE NEW.型号 END, '\', '\\'), '"', '\"'), '，', '","') || '"]')
      WHERE trim(value) <> '' AND instr('|' || 内容 || '|', '|' || trim(value) || '|') = 0)), '')
    WHERE 属性 IN ('产地','单位','供应商','规格','色泽','型号');
END;

-- 批量导入产品的可选值：单位、包装规格（规格）、等级标准（型号）、工艺颜色（色泽）、生产地区（产地）、厂家品牌（供应商）
CREATE VIEW 单位表 AS SELECT ifnull(产地,'') AS 生产地区, ifnull(单位,'') AS 单位名称, ifnull(供应商,'') AS 厂家品牌, ifnull(规格,'') AS 包装规格,
  ifnull(色泽,'') AS 工艺颜色, ifnull(型号,'') AS 等级标准 FROM 产品属性表;

-- 公司资料（companydata 的一行）在各打印处的读法：打印单据（一般帐套）、修改模板（Kcxt）、Grid++Report 打印（SystemSetting）
CREATE VIEW 一般帐套 AS SELECT 公司全称 AS FullName, 电话 AS MoveTel, 地址 AS Address, '' AS Note, 公司商标 AS 商标, 公司简称 AS 简称, 傅真 AS Tel,
  '' AS 主题, 网站 AS 邮编, mobile AS 手机2, Email AS 邮箱, qq AS QQ, '' AS Weichat, 傅真 AS Fax, mobile AS MobileNo FROM companydata;
CREATE VIEW Kcxt AS SELECT 公司全称 AS 公司名称, 公司简称, 英文名 AS 公司名称2, 地址 AS 公司地址, 电话 AS 公司电话1, qq AS 公司QQ, mobile AS 公司电话2,
  公司商标 AS LOGO, '' AS QQ图片, '' AS 微信二维码, 公司商标 AS BMPLOGO, 公司全称 AS 横格1框打印抬头, '' AS 打印条码, '' AS 加条码水印, 法人 AS 联系人, mobile AS 手机 FROM companydata;
CREATE VIEW SystemSetting AS SELECT 1 AS ID, 公司全称 AS CompanyName, 法人 AS BusinessMan, 傅真 AS CompanyTel1, Email, 地址 AS Address, 公司商标 AS ImageAddress,
  '' AS ZipCode, 电话 AS CompanyTel, 银行帐户 AS CompanyTel2, 开户银行 AS Bank1, '' AS Bank2, '' AS Bank3, 网站 AS BankNo1, '' AS BankNo2, '' AS BankNo3, mobile AS Content FROM companydata;

-- 打印单据读结账方式、送货车列表（设置）、客户（客户资料）、业务员（用户资料表、权限表）的地方
CREATE VIEW 设置 AS SELECT 结账方式, 送货车 FROM 自定义;
CREATE VIEW 客户资料 AS SELECT * FROM 客户资料表;
CREATE VIEW 用户资料表 AS SELECT ID AS 用户ID, 姓名 AS 用户名称, ID AS id FROM 业务员;
CREATE VIEW 权限表 AS SELECT ID AS id, '业务员' AS 权限解释 FROM 业务员;
