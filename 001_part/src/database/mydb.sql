-- Schema and seed rows of database\mydb.mdb.
-- The Jet stand-in (stubs/Jet) creates mydb.mdb as an SQLite file from this script when the file is missing.
-- Declared type words: INT (Int32), DOUBLE, DATETIME, TEXT, BLOB. AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.
-- Every statement ends with a semicolon at the end of a line. No string literal or comment holds one.

-- Members

CREATE TABLE members_user (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_num INT DEFAULT 0,
  id_ads1 TEXT DEFAULT '',
  id_email TEXT DEFAULT '',
  id_psd TEXT DEFAULT '',
  id_nick TEXT DEFAULT '',
  id_sex TEXT COLLATE NOCASE DEFAULT '',
  id_birth TEXT DEFAULT '',
  id_age INT DEFAULT 0,
  id_star TEXT DEFAULT '',
  id_anas TEXT DEFAULT '',
  id_high TEXT DEFAULT '',
  id_mar INT DEFAULT 0,
  id_mingzu INT DEFAULT 0,
  id_edu INT DEFAULT 0,
  id_work INT DEFAULT 0,
  id_money INT DEFAULT 0,
  id_city TEXT DEFAULT '',
  id_city1 TEXT DEFAULT '',
  id_city2 TEXT DEFAULT '',
  id_ads2 TEXT DEFAULT '',
  id_mail_all TEXT DEFAULT '',
  id_body INT DEFAULT 0,
  id_face INT DEFAULT 0,
  id_xg INT DEFAULT 0,
  id_weight TEXT DEFAULT '',
  id_truename TEXT COLLATE NOCASE DEFAULT '',
  id_card TEXT DEFAULT '',
  id_child INT DEFAULT 0,
  id_family INT DEFAULT 0,
  id_house INT DEFAULT 0,
  id_company TEXT DEFAULT '',
  id_school TEXT DEFAULT '',
  id_tel TEXT COLLATE NOCASE DEFAULT '',
  id_sj TEXT COLLATE NOCASE DEFAULT '',
  id_qq TEXT DEFAULT '',
  id_whotj_num TEXT DEFAULT '',
  id_txt TEXT DEFAULT '',
  id_txt_zt INT DEFAULT 0,
  id_uu INT DEFAULT 0,
  id_photo TEXT DEFAULT '',
  id_photo_zt INT DEFAULT 0,
  id_photo_dj INT DEFAULT 0,
  id_photo_psd TEXT DEFAULT '',
  id_photo_url TEXT DEFAULT '',
  id_photo_sh INT DEFAULT 0,
  id_photo_date DATETIME,
  id_mymap_zt INT DEFAULT 0,
  id_video INT DEFAULT 0,
  id_my_star INT DEFAULT 0,
  id_meili INT DEFAULT 0,
  id_login_date DATETIME,
  id_date DATETIME,
  id_login_num INT DEFAULT 0,
  id_look_num INT DEFAULT 0,
  id_class INT DEFAULT 0,
  id_pass INT DEFAULT 0,
  id_sh INT DEFAULT 0,
  id_sh_times INT DEFAULT 0,
  id_sh_date DATETIME,
  id_tj INT DEFAULT 0,
  id_tj_num INT DEFAULT 0,
  id_tj_date DATETIME,
  id_tj_index INT DEFAULT 0,
  id_good_zt INT DEFAULT 0,
  id_zy_zt INT DEFAULT 0,
  id_zt INT DEFAULT 0,
  id_code_zt INT DEFAULT 0,
  id_paixu INT DEFAULT 0,
  id_IP TEXT DEFAULT '',
  id_online INT DEFAULT 0,
  id_txt_num INT DEFAULT 0,
  id_ads TEXT DEFAULT '',
  id_eo INT DEFAULT 0,
  id_car INT DEFAULT 0,
  id_yahoo TEXT DEFAULT '',
  id_emailaa TEXT DEFAULT '',
  id_lx TEXT DEFAULT '',
  id_MSN TEXT DEFAULT '',
  id_uu_date DATETIME,
  id_px_date DATETIME,
  id_reason TEXT DEFAULT '',
  id_party_day TEXT DEFAULT '',
  id_party_time TEXT DEFAULT '',
  id_88999_tj INT DEFAULT 0,
  id_88999_date DATETIME,
  id_bbs_pic INT DEFAULT 0,
  id_bbs_zt INT DEFAULT 0,
  id_art INT DEFAULT 0,
  id_email_kj INT DEFAULT 0,
  id_qq_kj INT DEFAULT 0,
  id_msn_kj INT DEFAULT 0,
  id_yh_kj INT DEFAULT 0,
  id_sj_kj INT DEFAULT 0,
  id_tel_kj INT DEFAULT 0,
  id_zl_zt INT DEFAULT 0,
  id_yb TEXT DEFAULT '',
  id_from_date DATETIME,
  id_end_date DATETIME,
  id_email_num INT DEFAULT 0,
  id_zl_xt INT DEFAULT 0,
  id_tj_xt INT DEFAULT 0,
  id_tj_day INT DEFAULT 0,
  id_msg_zt INT DEFAULT 0,
  id_live_date DATETIME,
  id_uu_talk INT DEFAULT 0,
  id_uu_talk_zt INT DEFAULT 0,
  id_dl_company INT DEFAULT 0,
  id_dl_poeple INT DEFAULT 0,
  id_win INT DEFAULT 0,
  id_out INT DEFAULT 0,
  id_doc INT DEFAULT 0,
  id_bbs_date DATETIME,
  id_dl_tj INT DEFAULT 0,
  id_dl_tj_num INT DEFAULT 0,
  id_dl_date DATETIME,
  id_dl_tj_date DATETIME,
  id_88999_tj_day INT DEFAULT 0,
  id_88999_tj_num INT DEFAULT 0,
  id_log_date DATETIME,
  id_rightid INT DEFAULT 0,
  id_dl_user INT DEFAULT 0,
  id_dl_Class INT DEFAULT 0,
  id_dl_begindate DATETIME,
  id_dl_com_dj INT DEFAULT 0,
  id_dl_search_tj INT DEFAULT 0,
  id_dl_search_date DATETIME,
  id_dl_search_day INT DEFAULT 0,
  id_dl_search_num INT DEFAULT 0,
  id_tongji_date DATETIME,
  id_email_newnum INT DEFAULT 0,
  id_gift_newnum INT DEFAULT 0,
  id_dl_tj_company INT DEFAULT 0,
  id_site_class INT DEFAULT 0,
  id_vip_free INT DEFAULT 0,
  id_reg_class INT DEFAULT 0,
  id_log_site_date DATETIME,
  id_site_name TEXT DEFAULT '',
  id_bz TEXT DEFAULT '',
  id_da_zt INT DEFAULT 0,
  id_da_date DATETIME,
  id_time_date DATETIME,
  id_time_zt INT DEFAULT 0,
  id_time_class INT DEFAULT 0,
  id_zf_date DATETIME,
  id_right_zt INT DEFAULT 0,
  id_DNA_city TEXT DEFAULT '',
  id_DNA TEXT DEFAULT '',
  id_bbs_tx INT DEFAULT 0,
  id_bbs_pic_num INT DEFAULT 0,
  id_view_zt INT DEFAULT 0,
  id_online_zt INT DEFAULT 0,
  id_look_zt INT DEFAULT 0,
  id_guanzhu_zt INT DEFAULT 0,
  id_contact_zt INT DEFAULT 0,
  id_members_zt INT DEFAULT 0,
  id_order_date DATETIME,
  id_order_site_date DATETIME,
  id_order_login_date DATETIME,
  id_order_login DATETIME,
  id_ms_txt TEXT DEFAULT '',
  id_sys_zt INT DEFAULT 0,
  id_Channel INT DEFAULT 0,
  id_print INT DEFAULT 0,
  id_login_user INT DEFAULT 0
);

CREATE TABLE members_photo (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_num INT DEFAULT 0,
  id_class INT DEFAULT 0,
  id_txt TEXT DEFAULT '',
  id_sam_pic BLOB,
  id_big_pic BLOB,
  id_dj INT DEFAULT 0
);

-- Region tree: provinces have ParentId 0, NodeID 0 is kept free for the placeholder rows the code adds.
CREATE TABLE members_ads (
  NodeID INT NOT NULL PRIMARY KEY,
  NodeName TEXT DEFAULT '',
  ParentId INT DEFAULT 0,
  Node_class INT DEFAULT 0
);

-- Operators, login log, settings, export catalogue

CREATE TABLE members_admin (
  id INTEGER PRIMARY KEY,
  admin_name TEXT COLLATE NOCASE DEFAULT '',
  admin_psd TEXT COLLATE NOCASE DEFAULT '',
  admin_class INT DEFAULT 0,
  id_zt INT DEFAULT 0,
  id_ask_zt INT DEFAULT 0,
  id_a0 INT DEFAULT 0,
  id_a1 INT DEFAULT 0,
  id_a2 INT DEFAULT 0,
  id_a3 INT DEFAULT 0,
  id_a4 INT DEFAULT 0,
  id_a5 INT DEFAULT 0,
  id_a6 INT DEFAULT 0,
  id_a7 INT DEFAULT 0,
  id_a8 INT DEFAULT 0,
  id_a9 INT DEFAULT 0,
  id_a10 INT DEFAULT 0,
  id_a11 INT DEFAULT 0,
  id_a12 INT DEFAULT 0,
  id_a13 INT DEFAULT 0,
  id_a14 INT DEFAULT 0,
  id_a15 INT DEFAULT 0,
  id_a16 INT DEFAULT 0,
  id_a17 INT DEFAULT 0,
  id_a18 INT DEFAULT 0,
  id_a19 INT DEFAULT 0,
  id_a20 INT DEFAULT 0
);

CREATE TABLE members_adminlog (
  id INT NOT NULL PRIMARY KEY,
  userid TEXT COLLATE NOCASE DEFAULT '',
  pass TEXT DEFAULT '',
  logintime DATETIME,
  ip TEXT DEFAULT '',
  isok INT DEFAULT 0
);

CREATE TABLE members_system (
  id INT NOT NULL PRIMARY KEY,
  id_class INT DEFAULT 0,
  id_m_day INT DEFAULT 0,
  id_gjl INT DEFAULT 0,
  id_ztl INT DEFAULT 0,
  id_head_pic BLOB,
  id_dabt TEXT DEFAULT '',
  id_rhbt TEXT DEFAULT '',
  id_rhsm TEXT DEFAULT '',
  SMS_UserID TEXT DEFAULT '',
  SMS_Psd TEXT DEFAULT '',
  SMS_SubNumber TEXT DEFAULT '',
  SMS_BizType INT DEFAULT 0,
  SMS_Update_userID INT DEFAULT 0,
  SMS_PayCount INT DEFAULT 0,
  id_uu DOUBLE DEFAULT 0,
  SMS_uu DOUBLE DEFAULT 0.1
);

-- Exportable member fields for data_out_member. id_cn becomes a bare column name in the export file.
-- id_name is members_user column, unused, type code (0 memo, 1 date, 2 integer, 50 text, 300 binary).
CREATE TABLE system_members_user (
  id INT NOT NULL PRIMARY KEY,
  id_cn TEXT DEFAULT '',
  id_name TEXT DEFAULT ''
);

-- Meetings

CREATE TABLE members_yj (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_no INT DEFAULT 0,
  id_time DATETIME,
  id_day INT DEFAULT 0,
  id_zt INT DEFAULT 0,
  id_add_user INT DEFAULT 0,
  id_add_date DATETIME,
  id_class INT DEFAULT 0,
  id_name TEXT DEFAULT '',
  id_num INT DEFAULT 0,
  id_name1 TEXT DEFAULT '',
  id_y1 INT DEFAULT 0,
  id_to INT DEFAULT 0,
  id_name2 TEXT DEFAULT '',
  id_y2 INT DEFAULT 0,
  id_all_date DATETIME,
  id_all_zt INT DEFAULT 0,
  id_user INT DEFAULT 0,
  id_rep_date DATETIME,
  id_bz_txt TEXT DEFAULT ''
);

CREATE TABLE yj_class (
  id INT NOT NULL PRIMARY KEY,
  id_name TEXT DEFAULT ''
);

CREATE TABLE yj_state (
  id INT NOT NULL PRIMARY KEY,
  id_name TEXT DEFAULT ''
);

-- Orders and money

CREATE TABLE members_order (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_no DOUBLE,
  id_num INT,
  id_txt TEXT DEFAULT '',
  id_date DATETIME,
  id_class INT DEFAULT 0,
  id_pay INT,
  id_pay_class INT,
  id_zt INT,
  id_money DOUBLE,
  id_fw_name TEXT,
  id_from_date DATETIME,
  id_end_date DATETIME,
  id_from INT,
  id_user INT
);

CREATE TABLE order_pay (
  id INT NOT NULL PRIMARY KEY,
  id_name TEXT,
  id_order INT
);

CREATE TABLE order_service (
  id INT NOT NULL PRIMARY KEY,
  id_name TEXT,
  id_order INT
);

CREATE TABLE order_zt (
  id INT NOT NULL PRIMARY KEY,
  id_name TEXT,
  id_order INT
);

CREATE TABLE order_uu (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_no DOUBLE,
  id_num INT,
  id_txt TEXT,
  id_uu1 DOUBLE,
  id_uu2 DOUBLE,
  id_date DATETIME,
  id_class INT,
  id_zt INT DEFAULT 0,
  id_fb_num TEXT,
  id_tj INT,
  id_to INT,
  id_uud DOUBLE
);

CREATE TABLE members_vouchers (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_class INT DEFAULT 0,
  id_num INT DEFAULT 0,
  id_name TEXT DEFAULT '',
  id_sex TEXT COLLATE NOCASE DEFAULT '',
  id_age INT DEFAULT 0,
  id_sj TEXT DEFAULT '',
  id_money INT DEFAULT 0,
  id_date1 DATETIME,
  id_date2 DATETIME,
  id_user INT DEFAULT 0,
  id_zt INT DEFAULT 0
);

CREATE TABLE members_order_book (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_num INT DEFAULT 0,
  id_name TEXT DEFAULT '',
  id_sex TEXT COLLATE NOCASE DEFAULT '',
  id_age INT DEFAULT 0,
  id_sj TEXT DEFAULT '',
  id_hn TEXT DEFAULT '',
  id_bz TEXT DEFAULT '',
  id_date DATETIME,
  id_user INT DEFAULT 0
);

-- Activities

CREATE TABLE members_party (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_open_date DATETIME,
  id_title TEXT COLLATE NOCASE DEFAULT '',
  id_all_man INT NOT NULL DEFAULT 0,
  id_all_No INT NOT NULL DEFAULT 0,
  id_all_yes INT NOT NULL DEFAULT 0,
  id_all_need INT NOT NULL DEFAULT 0,
  id_all_come INT NOT NULL DEFAULT 0
);

CREATE TABLE members_partyxx (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_id INT DEFAULT 0,
  id_num INT DEFAULT 0,
  id_truename TEXT DEFAULT '',
  id_tel TEXT DEFAULT '',
  id_sj TEXT DEFAULT '',
  id_reason TEXT DEFAULT '',
  id_contact_zt INT DEFAULT 0,
  id_zt INT DEFAULT 0,
  id_need INT DEFAULT 0,
  id_come INT DEFAULT 0
);

-- SMS

CREATE TABLE SMS_Send (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_user INT DEFAULT 0,
  id_num INT DEFAULT 0,
  id_MsgContent TEXT DEFAULT '',
  id_DestNumber TEXT DEFAULT '',
  id_SendTime DATETIME,
  id_SubNumber TEXT DEFAULT '',
  id_BatchSendID TEXT DEFAULT '',
  id_truename TEXT DEFAULT ''
);

CREATE TABLE SMS_Recevie (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  id_user INT DEFAULT 0,
  id_UpSmsID TEXT DEFAULT '',
  id_MobileNum TEXT DEFAULT '',
  id_DestTermID TEXT DEFAULT '',
  id_SubNumber TEXT DEFAULT '',
  id_MsgContent TEXT DEFAULT '',
  id_UpSmsDate DATETIME
);

-- Lookup lists (id, id_name, id_order). Ids start at 1 where the code adds its own id-0 placeholder.
-- id_order runs without gaps because moving a row parks it at 10000 and swaps with the neighbour.

CREATE TABLE members_dj (
  id INT NOT NULL PRIMARY KEY,
  id_name TEXT DEFAULT '',
  id_order INT DEFAULT 0
);

CREATE TABLE mingzu (
  id_num INT NOT NULL PRIMARY KEY,
  id_name TEXT DEFAULT '',
  id_order INT DEFAULT 0
);

CREATE TABLE whz_mar (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_edu (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_work (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_money (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_pass (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_mystar (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_ads (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_city (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_body (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_face (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_xg (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_house (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_child (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_family (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_car (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_card (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_party_day (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_party_time (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_dj (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);
CREATE TABLE whz_anas (id INT NOT NULL PRIMARY KEY, id_name TEXT DEFAULT '', id_order INT DEFAULT 0);

-- Seed rows

-- Login admin / 123456 (MD5 lowercase hex), every right set, account enabled.
INSERT INTO members_admin (id, admin_name, admin_psd, admin_class, id_zt, id_ask_zt,
  id_a0, id_a1, id_a2, id_a3, id_a4, id_a5, id_a6, id_a7, id_a8, id_a9, id_a10,
  id_a11, id_a12, id_a13, id_a14, id_a15, id_a16, id_a17, id_a18, id_a19, id_a20)
VALUES (1, 'admin', 'e10adc3949ba59abbe56e057f20f883e', 1, 1, 0,
  1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1,
  1, 1, 1, 1, 1, 1, 1, 1, 1, 1);

-- Settings: reminder popup off (interval 600 seconds), toolbar and status bar shown, SMS account empty.
INSERT INTO members_system (id, id_class, id_m_day, id_gjl, id_ztl, id_head_pic, id_dabt, id_rhbt, id_rhsm,
  SMS_UserID, SMS_Psd, SMS_SubNumber, SMS_BizType, SMS_Update_userID, SMS_PayCount, id_uu, SMS_uu)
VALUES (1, 0, 600, 1, 1, NULL, '会员档案', '入会申请表', '', '', '', '', 0, 1, 0, 0, 0.1);

INSERT INTO system_members_user (id, id_cn, id_name) VALUES
  (1, '会员编号', 'id_num,,2'),
  (2, '姓名', 'id_truename,,50'),
  (3, '性别', 'id_sex,,50'),
  (4, '出生日期', 'id_birth,,50'),
  (5, '年龄', 'id_age,,2'),
  (6, '会员类型', 'id_class,,2'),
  (7, '状态', 'id_pass,,2'),
  (8, '婚姻', 'id_mar,,2'),
  (9, '电话', 'id_tel,,50'),
  (10, '手机', 'id_sj,,50'),
  (11, '备注', 'id_bz,,0'),
  (12, '入会时间', 'id_date,,1');

-- Order lookups as the settings tool seeds them. order_zt has no id 2: 1 is 进行中, 3 is 成功.
INSERT INTO order_pay (id, id_name, id_order) VALUES
  (1, '网上银行', 1),
  (2, '银行转帐', 2),
  (3, '上门缴费', 3),
  (4, '邮政汇款', 4);

INSERT INTO order_service (id, id_name, id_order) VALUES
  (1, '银卡会员', 1),
  (2, '金卡会员', 2),
  (3, '水晶会员', 3),
  (4, '铂金会员', 4);

INSERT INTO order_zt (id, id_name, id_order) VALUES
  (3, '成功', 1),
  (1, '进行中', 3);

-- Meeting kinds (the form compares the names 工作人员推荐 and 会员约见) and opinions 0..3.
INSERT INTO yj_class (id, id_name) VALUES
  (1, '工作人员推荐'),
  (2, '会员约见');

INSERT INTO yj_state (id, id_name) VALUES
  (0, '未表态'),
  (1, '不同意'),
  (2, '考虑中'),
  (3, '同意');

-- Member types: id 0 is the ordinary member, id_class above 0 counts as a paid member.
INSERT INTO members_dj (id, id_name, id_order) VALUES
  (0, '普通会员', 1),
  (1, '高级会员', 2),
  (2, 'VIP会员', 3);

INSERT INTO mingzu (id_num, id_name, id_order) VALUES
  (1, '汉族', 1),
  (2, '回族', 2),
  (3, '满族', 3),
  (4, '蒙古族', 4),
  (5, '壮族', 5),
  (6, '藏族', 6);

INSERT INTO whz_mar (id, id_name, id_order) VALUES
  (1, '未婚', 1),
  (2, '离异', 2),
  (3, '丧偶', 3);

INSERT INTO whz_edu (id, id_name, id_order) VALUES
  (1, '初中', 1),
  (2, '高中', 2),
  (3, '大专', 3),
  (4, '本科', 4),
  (5, '硕士', 5),
  (6, '博士', 6);

INSERT INTO whz_work (id, id_name, id_order) VALUES
  (1, '公务员', 1),
  (2, '教师', 2),
  (3, '医生', 3),
  (4, '工程师', 4),
  (5, '公司职员', 5),
  (6, '个体经营', 6);

INSERT INTO whz_money (id, id_name, id_order) VALUES
  (1, '2000元以下', 1),
  (2, '2000-5000元', 2),
  (3, '5000-10000元', 3),
  (4, '10000元以上', 4);

INSERT INTO whz_pass (id, id_name, id_order) VALUES
  (1, '正常', 1),
  (2, '暂停', 2),
  (3, '已成功', 3),
  (4, '已退会', 4);

-- 会员诚信
INSERT INTO whz_mystar (id, id_name, id_order) VALUES
  (1, '一星', 1),
  (2, '二星', 2),
  (3, '三星', 3),
  (4, '四星', 4),
  (5, '五星', 5);

-- 工作地
INSERT INTO whz_ads (id, id_name, id_order) VALUES
  (1, '北京', 1),
  (2, '上海', 2),
  (3, '广州', 3),
  (4, '深圳', 4),
  (5, '南京', 5);

-- 居住地
INSERT INTO whz_city (id, id_name, id_order) VALUES
  (1, '北京', 1),
  (2, '上海', 2),
  (3, '广州', 3),
  (4, '深圳', 4),
  (5, '南京', 5);

INSERT INTO whz_body (id, id_name, id_order) VALUES
  (1, '偏瘦', 1),
  (2, '匀称', 2),
  (3, '健壮', 3),
  (4, '偏胖', 4);

INSERT INTO whz_face (id, id_name, id_order) VALUES
  (1, '一般', 1),
  (2, '端正', 2),
  (3, '清秀', 3),
  (4, '漂亮', 4);

INSERT INTO whz_xg (id, id_name, id_order) VALUES
  (1, '开朗', 1),
  (2, '温和', 2),
  (3, '内向', 3),
  (4, '稳重', 4);

INSERT INTO whz_house (id, id_name, id_order) VALUES
  (1, '已购房', 1),
  (2, '租房', 2),
  (3, '与父母同住', 3),
  (4, '单位宿舍', 4);

INSERT INTO whz_child (id, id_name, id_order) VALUES
  (1, '无子女', 1),
  (2, '有子女随本人', 2),
  (3, '有子女随对方', 3);

INSERT INTO whz_family (id, id_name, id_order) VALUES
  (1, '父母健在', 1),
  (2, '单亲家庭', 2),
  (3, '独生子女', 3),
  (4, '有兄弟姐妹', 4);

INSERT INTO whz_car (id, id_name, id_order) VALUES
  (1, '已购车', 1),
  (2, '未购车', 2),
  (3, '近期购车', 3);

INSERT INTO whz_card (id, id_name, id_order) VALUES
  (1, '身份证', 1),
  (2, '护照', 2),
  (3, '军官证', 3);

-- 方便联系时间: day and time of day
INSERT INTO whz_party_day (id, id_name, id_order) VALUES
  (1, '工作日', 1),
  (2, '周末', 2),
  (3, '每天', 3);

INSERT INTO whz_party_time (id, id_name, id_order) VALUES
  (1, '上午', 1),
  (2, '下午', 2),
  (3, '晚上', 3);

-- 信用 (partner requirement, at least this level)
INSERT INTO whz_dj (id, id_name, id_order) VALUES
  (1, '一星', 1),
  (2, '二星', 2),
  (3, '三星', 3),
  (4, '四星', 4),
  (5, '五星', 5);

-- 忌讳生肖
INSERT INTO whz_anas (id, id_name, id_order) VALUES
  (1, '鼠', 1),
  (2, '牛', 2),
  (3, '虎', 3),
  (4, '兔', 4),
  (5, '龙', 5),
  (6, '蛇', 6),
  (7, '马', 7),
  (8, '羊', 8),
  (9, '猴', 9),
  (10, '鸡', 10),
  (11, '狗', 11),
  (12, '猪', 12);

-- Regions: province (ParentId 0), city, district. Node_class orders siblings.
INSERT INTO members_ads (NodeID, NodeName, ParentId, Node_class) VALUES
  (1, '北京市', 0, 1),
  (2, '上海市', 0, 2),
  (3, '广东省', 0, 3),
  (4, '江苏省', 0, 4),
  (101, '北京市', 1, 1),
  (201, '上海市', 2, 1),
  (301, '广州市', 3, 1),
  (302, '深圳市', 3, 2),
  (401, '南京市', 4, 1),
  (402, '苏州市', 4, 2),
  (10101, '东城区', 101, 1),
  (10102, '朝阳区', 101, 2),
  (20101, '黄浦区', 201, 1),
  (20102, '浦东新区', 201, 2),
  (30101, '天河区', 301, 1),
  (30102, '越秀区', 301, 2),
  (30201, '南山区', 302, 1),
  (30202, '福田区', 302, 2),
  (40101, '玄武区', 401, 1),
  (40102, '鼓楼区', 401, 2),
  (40201, '姑苏区', 402, 1),
  (40202, '吴中区', 402, 2);
