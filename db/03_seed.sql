-- The one user a start signs in as, with the rights the jobs need.
INSERT IGNORE INTO pel_user (user_id, user_name, user_use) VALUES ('admin', '관리자', 'Y');
INSERT IGNORE INTO pel_auth (auth_user, auth_program, auth_rights) VALUES
    ('admin', '간식비관리', 'siudp'),
    ('admin', '기타코드등록', 'siud');
