-- Sample data for the example host: business 01, two Korean-medicine doctors (81, 82), nurses and
-- a social worker with licences, two facilities, three patients with guardians, today's
-- outpatient and inpatient visits, and page permissions for user doc1 only.
USE qualevik;
DELETE FROM doctor;
INSERT INTO doctor VALUES ('81', '김한의', '01', '80', '20200101', ''), ('82', '박한의', '01', '81', '20200101', '');
DELETE FROM employee;
INSERT INTO employee VALUES ('N-1001', '간호일', '30', '20200101', '29991231', ''), ('N-1002', '간호이', '30', '20200101', '29991231', ''),
                            ('S-2001', '복지일', '31', '20200101', '29991231', '');
DELETE FROM bo;
INSERT INTO bo VALUES ('11111111111', '행복요양원'), ('22222222222', '사랑요양원');
DELETE FROM wj;
INSERT INTO wj (wj_chart, wj_suname, wj_jumin, wj_sex, wj_birthday, wj_tel, wj_hptel, wj_post, wj_juso, wj_piboname, wj_sagoymd, wj_jongbl)
VALUES ('100', '홍길동', '5001011234565', '1', '19500101', '02-123-4567', '010-1234-5678', '04524', '서울시 중구 세종대로 1', '홍길동', '', '건강보험'),
       ('200', '김영희', '6002022345678', '2', '19600202', '031-123-4567', '', '13494', '성남시 분당구 판교로 2', '김철수', '', '건강보험'),
       ('300', '이사고', '7001012345673', '1', '19700101', '', '010-2222-3333', '06236', '서울시 강남구 테헤란로 3', '이사고', DATE_FORMAT(CURDATE() - INTERVAL 9 DAY, '%Y%m%d'), '자동차보험');
DELETE FROM bohoja;
INSERT INTO bohoja (bhj_chart, bhj_name, bhj_kwange, bhj_tel) VALUES ('100', '홍아들', '자', '010-9999-0000'), ('100', '홍딸', '녀', '010-8888-0000');
DELETE FROM bh;
INSERT INTO bh VALUES ('100', '11', '20200101', '11111111111');
DELETE FROM misu;
INSERT INTO misu (ms_chart, ms_restkumak, ms_end) VALUES ('100', 15000, NULL), ('200', 3000, NULL);
DELETE FROM pgauth;
INSERT INTO pgauth VALUES ('doc1', '한방진료실'), ('doc1', '한방수납등록'), ('doc1', '한방처방등록');
DELETE FROM ingchart;

USE hmis01;
SET @ymd = DATE_FORMAT(CURDATE(), '%Y%m%d');
SET @sql = CONCAT('CREATE TABLE IF NOT EXISTS jr', DATE_FORMAT(CURDATE(), '%Y%m'), ' LIKE jr');
PREPARE q FROM @sql;
EXECUTE q;
SET @sql = CONCAT('REPLACE INTO jr', DATE_FORMAT(CURDATE(), '%Y%m'), ' (jr_chart, jr_ymd, jr_weibgu, jr_yuhyung, jr_jinchal, jr_suname, jr_chymd) ',
                  'VALUES (''100'', ?, ''1'', ''11'', ''81'', ''홍길동'', ''20200101''), (''200'', ?, ''2'', ''11'', ''82'', ''김영희'', ''20200101''), ',
                  '(''300'', ?, ''2'', ''07'', ''81'', ''이사고'', ''20200101'')');
PREPARE q FROM @sql;
EXECUTE q USING @ymd, @ymd, @ymd;
