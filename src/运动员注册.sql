-- 运动员注册.mdb: the tables that ConnAC.vb and the typed dataset read and write, and the data
-- that the program starts with. The build makes the database from this file with sqlite3.
-- GUID columns hold the text of a GUID; Yes/No columns are BIT and never empty, as in Jet.

CREATE TABLE 用户表 (
    用户ID GUID PRIMARY KEY COLLATE NOCASE,
    用户名 VARCHAR(16) NOT NULL,
    密码 VARCHAR(16),
    用户级别 VARCHAR(8),
    创建时间 DATETIME,
    登录标记 BIT NOT NULL DEFAULT 0,
    记住密码 BIT NOT NULL DEFAULT 0,
    密码保护 BIT NOT NULL DEFAULT 0,
    问题1代码 VARCHAR(2),
    问题1答案 VARCHAR(50),
    问题2代码 VARCHAR(2),
    问题2答案 VARCHAR(50),
    问题3代码 VARCHAR(2),
    问题3答案 VARCHAR(50)
);
-- A user saved without an ID gets a new one, as an AutoNumber replication ID does in Jet.
CREATE TRIGGER 新用户ID AFTER INSERT ON 用户表 WHEN NEW.用户ID IS NULL
BEGIN
    UPDATE 用户表 SET 用户ID = lower(hex(randomblob(4)) || '-' || hex(randomblob(2)) || '-4' || substr(hex(randomblob(2)), 2) || '-' || substr('89ab', 1 + abs(random()) % 4, 1) || substr(hex(randomblob(2)), 2) || '-' || hex(randomblob(6)))
    WHERE rowid = NEW.rowid;
END;

CREATE TABLE 登录标记 (
    编号 INTEGER PRIMARY KEY,
    用户ID VARCHAR(38)
);

CREATE TABLE 密码保护 (
    问题代码 VARCHAR(2) PRIMARY KEY,
    问题 VARCHAR(50)
);

CREATE TABLE 注册信息 (
    注册ID GUID PRIMARY KEY COLLATE NOCASE,
    身份证号 VARCHAR(18),
    其它证件 BIT NOT NULL DEFAULT 0,
    区县代码 VARCHAR(2),
    姓名 VARCHAR(16),
    性别 VARCHAR(1),
    注册证号 VARCHAR(19),
    项目代码 VARCHAR(2),
    选手类型 VARCHAR(2),
    学校代码 VARCHAR(4),
    骨龄检测 VARCHAR(50),
    申请人ID VARCHAR(50),
    管理员ID VARCHAR(50),
    创建人ID VARCHAR(50),
    申请日期 DATETIME,
    申请年限 SMALLINT,
    审核状态 BIT NOT NULL DEFAULT 0,
    审批人ID VARCHAR(50),
    审核日期 DATETIME,
    审核结果 BIT NOT NULL DEFAULT 0,
    有效日期 DATETIME,
    制证人ID VARCHAR(50),
    制证日期 DATETIME,
    变更记录 TEXT
);

CREATE TABLE 运动员其它信息 (
    注册ID VARCHAR(38) PRIMARY KEY COLLATE NOCASE,
    身高 SINGLE,
    体重 SINGLE,
    肺活量 SINGLE,
    民族代码 VARCHAR(2),
    政治面貌代码 VARCHAR(2),
    血型 VARCHAR(4),
    最好成绩 VARCHAR(50),
    联系电话 VARCHAR(20),
    电子邮箱 VARCHAR(50)
);

CREATE TABLE 区县 (区县代码 VARCHAR(2) PRIMARY KEY, 区县 VARCHAR(20));
CREATE TABLE 选手类型 (选手类型ID VARCHAR(2) PRIMARY KEY, 选手类型 VARCHAR(10));
CREATE TABLE 注册项目 (注册项目ID VARCHAR(2) PRIMARY KEY, 注册项目 VARCHAR(20), 注册项目编码 VARCHAR(2));
CREATE TABLE 小学 (学校代码 VARCHAR(4) PRIMARY KEY, 区县代码 VARCHAR(2), 学校名称 VARCHAR(50));
CREATE TABLE 中学 (学校代码 VARCHAR(4) PRIMARY KEY, 区县代码 VARCHAR(2), 学校名称 VARCHAR(50));
CREATE TABLE 大学 (学校代码 VARCHAR(2) PRIMARY KEY, 学校名称 VARCHAR(50));
CREATE TABLE 高职 (学校代码 VARCHAR(2) PRIMARY KEY, 学校名称 VARCHAR(50));
CREATE TABLE 独立 (学校代码 VARCHAR(2) PRIMARY KEY, 学校名称 VARCHAR(50));
CREATE TABLE 民族 (民族代码 VARCHAR(2) PRIMARY KEY, 民族 VARCHAR(10));
CREATE TABLE 政治面貌 (政治面貌ID VARCHAR(2) PRIMARY KEY, 政治面貌 VARCHAR(10));

INSERT INTO 用户表 (用户ID, 用户名, 密码, 用户级别, 创建时间, 登录标记, 记住密码, 密码保护) VALUES
    ('6f1c2b0e-3d4a-4c5b-8e6f-7a8b9c0d1e2f', 'Administrator', 'admin', '管理员', '2026-01-01 00:00:00', 1, 0, 0),
    ('2a3b4c5d-6e7f-4a8b-9c0d-1e2f3a4b5c6d', '操作员', '123456', '操作员', '2026-01-01 00:00:00', 0, 0, 0);
INSERT INTO 登录标记 (编号, 用户ID) VALUES (1, '6f1c2b0e-3d4a-4c5b-8e6f-7a8b9c0d1e2f');

INSERT INTO 密码保护 VALUES ('01', '您的出生地是？'), ('02', '您母亲的姓名是？'), ('03', '您就读的小学是？'), ('04', '您最喜欢的运动是？');

INSERT INTO 区县 VALUES ('01', '和平区'), ('02', '河东区'), ('03', '河西区'), ('04', '南开区'), ('05', '河北区'), ('06', '红桥区'),
    ('07', '东丽区'), ('08', '西青区'), ('09', '津南区'), ('10', '北辰区'), ('11', '武清区'), ('12', '宝坻区'),
    ('13', '滨海新区'), ('14', '宁河区'), ('15', '静海区'), ('16', '蓟州区');
INSERT INTO 选手类型 VALUES ('01', '小学'), ('02', '中学'), ('03', '大学'), ('04', '高职'), ('05', '独立');
INSERT INTO 注册项目 VALUES ('01', '田径', 'TJ'), ('02', '游泳', 'YY'), ('03', '篮球', 'LQ'), ('04', '足球', 'ZQ'), ('05', '排球', 'PQ'), ('06', '乒乓球', 'PP');
-- One primary and one secondary school in each district, coded district code and serial.
INSERT INTO 小学 SELECT 区县代码 || '01', 区县代码, '实验小学' FROM 区县;
INSERT INTO 中学 SELECT 区县代码 || '01', 区县代码, '第一中学' FROM 区县;
INSERT INTO 大学 VALUES ('01', '天津大学'), ('02', '南开大学');
INSERT INTO 高职 VALUES ('01', '天津职业大学');
INSERT INTO 独立 VALUES ('01', '天津大学仁爱学院');
INSERT INTO 民族 VALUES ('01', '汉族'), ('02', '蒙古族'), ('03', '回族'), ('04', '藏族'), ('05', '维吾尔族'), ('06', '苗族'),
    ('07', '彝族'), ('08', '壮族'), ('09', '布依族'), ('10', '朝鲜族'), ('11', '满族');
INSERT INTO 政治面貌 VALUES ('01', '中共党员'), ('02', '共青团员'), ('03', '群众');
