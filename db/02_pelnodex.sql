-- Tables of the stand-in for the maker's shared library (stubs/pelnodex): users, their rights per
-- program, the login log, patient completion status and settings. Loads after 01_schema.sql.

-- Users who may sign in (user_use 'Y').
CREATE TABLE IF NOT EXISTS pel_user (
    user_id   VARCHAR(30) NOT NULL,
    user_name VARCHAR(50) NOT NULL DEFAULT '',
    user_use  CHAR(1)     NOT NULL DEFAULT 'Y',
    PRIMARY KEY (user_id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Rights of a user on a program, as letters: s view, i insert, u update, d delete, p print.
CREATE TABLE IF NOT EXISTS pel_auth (
    auth_user    VARCHAR(30) NOT NULL,
    auth_program VARCHAR(50) NOT NULL,
    auth_rights  VARCHAR(20) NOT NULL DEFAULT '',
    PRIMARY KEY (auth_user, auth_program)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- One row per sign-in; log_auto is the user's plogAuto, log_out is stamped at logout.
CREATE TABLE IF NOT EXISTS pel_loginlog (
    log_auto BIGINT      NOT NULL AUTO_INCREMENT,
    log_user VARCHAR(30) NOT NULL DEFAULT '',
    log_host VARCHAR(64) NOT NULL DEFAULT '',
    log_in   DATETIME    NOT NULL,
    log_out  DATETIME    NULL,
    PRIMARY KEY (log_auto),
    KEY log_user (log_user)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Completed patients: from ps_symd to ps_eymd ('' = open) the chart is closed for kind ps_kind
-- ('1' = snack fees); ps_flag 'N' refuses everything, 'U' refuses saving; ps_msg is shown.
CREATE TABLE IF NOT EXISTS pel_pstatus (
    ps_chart VARCHAR(8)   NOT NULL,
    ps_kind  CHAR(1)      NOT NULL DEFAULT '1',
    ps_symd  VARCHAR(8)   NOT NULL,
    ps_eymd  VARCHAR(8)   NOT NULL DEFAULT '',
    ps_flag  CHAR(1)      NOT NULL DEFAULT 'N',
    ps_msg   VARCHAR(200) NOT NULL DEFAULT '',
    PRIMARY KEY (ps_chart, ps_kind, ps_symd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Settings read at the start (BaseListR.Load): '간식비.완료환자체크' ('Y' checks pel_pstatus),
-- 'Setup118' (first character '' or '2' prints the hospital copy of a receipt too), 'SangHo'
-- (the hospital's name on receipts).
CREATE TABLE IF NOT EXISTS pel_setting (
    setting_key   VARCHAR(50)  NOT NULL,
    setting_value VARCHAR(200) NOT NULL DEFAULT '',
    PRIMARY KEY (setting_key)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;
