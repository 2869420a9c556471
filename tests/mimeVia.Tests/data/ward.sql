-- Test ward: two wards, three residents (one discharged), snack codes, deposit categories, a holiday,
-- and a user without rights.
INSERT INTO bsbase (bsb_index, bsb_station, bsb_room, bsb_stationname) VALUES ('0', '101', '', '1병동'), ('0', '201', '', '2병동');
INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_tel) VALUES
  ('00000001', '김철수', 'M', '19400105', '010-1111-1111'),
  ('00000002', '이영희', 'F', '19450310', '010-2222-2222'),
  ('00000003', '박민수', 'M', '19500720', '');
INSERT INTO it (it_chart, it_ibymd, it_teymd, it_gubun, it_bscode, it_suname, it_sex, it_birthday, it_guardianname, it_guardiantel, it_guardianname2, it_guardiantel2) VALUES
  ('00000001', '20260101', '', '1', '101010101', '김철수', 'M', '19400105', '김아들', '010-3333-3333', '김딸', '010-4444-4444'),
  ('00000002', '20260201', '', '1', '201020201', '이영희', 'F', '19450310', '이보호', '010-5555-5555', '', ''),
  ('00000003', '20260101', '20261130', '2', '101010102', '박민수', 'M', '19500720', '', '', '', '');
INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd, ch_jabo) SELECT it_auto, it_chart, it_ibymd, '0' FROM it;
INSERT INTO bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) SELECT it_chart, it_ibymd, it_ibymd, it_bscode FROM it;
INSERT INTO gsm (gsm_code, gsm_gubun, gsm_symd, gsm_eymd, gsm_myung, gsm_su, gsm_danga) VALUES
  ('00000001', '01', '20260101', '', '초코파이', 1, 500),
  ('00000002', '02', '20260101', '', '우유', 1, 1200),
  ('00000003', '03', '20260101', '', '물티슈', 1, 3000);
INSERT INTO kt (kt_code, kt_myung) VALUES ('5000', '간식분류'), ('5001', '간식'), ('5002', '음료'), ('5003', '생필품');
INSERT INTO gh (gh_saup, gh_ymd, gh_myung) VALUES ('00', '20261225', '성탄절');
INSERT INTO pel_user (user_id, user_name) VALUES ('guest', '손님');
