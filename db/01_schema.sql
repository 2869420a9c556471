-- Schema of the snack-fee ledger: every table and column that src/*.vb reads or writes.
-- Dates are yyyyMMdd text, stamps are yyyyMMddHHmmss text (as the code writes them), charts are
-- 8-digit text. Columns are NOT NULL with '' or 0 defaults, because the code inserts without naming
-- every column and reads without null checks. Loads into an empty database; no rows here.

-- Snack ledger lines. gcj_gubun '1' = deposit, '2' = spending; gcj_dc '1' = cancelled.
-- A line is one (chart, date, kind, entry number, serial): Gcj_Update_Query finds it by these.
CREATE TABLE IF NOT EXISTS gcj (
    gcj_chart      VARCHAR(8)   NOT NULL DEFAULT '',
    gcj_ibymd      VARCHAR(8)   NOT NULL DEFAULT '',   -- admission date
    gcj_gubun      CHAR(1)      NOT NULL DEFAULT '',
    gcj_ymd        VARCHAR(8)   NOT NULL DEFAULT '',
    gcj_num        VARCHAR(10)  NOT NULL DEFAULT '',   -- entry number of the day (text, shared with gcjm_num)
    gcj_dup        INT          NOT NULL DEFAULT 0,    -- serial of the line within chart/date/kind
    gcj_code       VARCHAR(10)  NOT NULL DEFAULT '',   -- gsm_code
    gcj_myung      VARCHAR(100) NOT NULL DEFAULT '',
    gcj_codegubun  VARCHAR(10)  NOT NULL DEFAULT '',   -- gsm_gubun of the item
    gcj_su         INT          NOT NULL DEFAULT 0,
    gcj_danga      DOUBLE       NOT NULL DEFAULT 0,
    gcj_indanga    DOUBLE       NOT NULL DEFAULT 0,
    gcj_kumak      DOUBLE       NOT NULL DEFAULT 0,
    gcj_kwange     VARCHAR(10)  NOT NULL DEFAULT '',   -- payer's relation code (01 self, 02 spouse, ...)
    gcj_bohoja     VARCHAR(50)  NOT NULL DEFAULT '',   -- payer name
    gcj_suname     VARCHAR(50)  NOT NULL DEFAULT '',
    gcj_username   VARCHAR(30)  NOT NULL DEFAULT '',
    gcj_ingubun    VARCHAR(10)  NOT NULL DEFAULT '',   -- deposit category, kt 50xx sub-code
    gcj_sunapgubun VARCHAR(10)  NOT NULL DEFAULT '',   -- 1 cash, 2 bank, 3 card, 4 transfer
    gcj_etc1       VARCHAR(100) NOT NULL DEFAULT '',
    gcj_etc2       VARCHAR(100) NOT NULL DEFAULT '',
    gcj_etc3       VARCHAR(100) NOT NULL DEFAULT '',
    gcj_etc4       VARCHAR(100) NOT NULL DEFAULT '',
    gcj_etc5       VARCHAR(100) NOT NULL DEFAULT '',
    gcj_dc         CHAR(1)      NOT NULL DEFAULT '0',
    gcj_indate     VARCHAR(14)  NOT NULL DEFAULT '',   -- '' marks an old-format row not yet converted
    gcj_update     VARCHAR(14)  NOT NULL DEFAULT '',
    gcj_dcdate     VARCHAR(14)  NOT NULL DEFAULT '',
    gcj_inuser     VARCHAR(30)  NOT NULL DEFAULT '',
    gcj_upuser     VARCHAR(30)  NOT NULL DEFAULT '',
    gcj_dcuser     VARCHAR(30)  NOT NULL DEFAULT '',
    gcj_boho1      VARCHAR(50)  NOT NULL DEFAULT '',
    gcj_bohotel1   VARCHAR(30)  NOT NULL DEFAULT '',
    gcj_boho2      VARCHAR(50)  NOT NULL DEFAULT '',
    gcj_bohotel2   VARCHAR(30)  NOT NULL DEFAULT '',
    PRIMARY KEY (gcj_chart, gcj_ymd, gcj_gubun, gcj_num, gcj_dup),
    KEY gcj_ymd_gubun (gcj_ymd, gcj_gubun),
    KEY gcj_code (gcj_code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Day header per chart and kind (the day's roster entry, with the memo).
CREATE TABLE IF NOT EXISTS gcjm (
    gcjm_ymd      VARCHAR(8)    NOT NULL DEFAULT '',
    gcjm_gubun    CHAR(1)       NOT NULL DEFAULT '',
    gcjm_num      VARCHAR(10)   NOT NULL DEFAULT '',
    gcjm_chart    VARCHAR(8)    NOT NULL DEFAULT '',
    gcjm_ibymd    VARCHAR(8)    NOT NULL DEFAULT '',
    gcjm_suname   VARCHAR(50)   NOT NULL DEFAULT '',
    gcjm_sex      VARCHAR(2)    NOT NULL DEFAULT '',
    gcjm_nai      VARCHAR(5)    NOT NULL DEFAULT '',   -- age, text (may be written as '')
    gcjm_birthday VARCHAR(8)    NOT NULL DEFAULT '',
    gcjm_bscode   VARCHAR(9)    NOT NULL DEFAULT '',
    gcjm_chamgo   VARCHAR(2000) NOT NULL DEFAULT '',
    gcjm_dc       CHAR(1)       NOT NULL DEFAULT '0',
    gcjm_indate   VARCHAR(14)   NOT NULL DEFAULT '',
    gcjm_update   VARCHAR(14)   NOT NULL DEFAULT '',
    gcjm_dcdate   VARCHAR(14)   NOT NULL DEFAULT '',
    gcjm_inuser   VARCHAR(30)   NOT NULL DEFAULT '',
    gcjm_upuser   VARCHAR(30)   NOT NULL DEFAULT '',
    gcjm_dcuser   VARCHAR(30)   NOT NULL DEFAULT '',
    gcjm_etc1     VARCHAR(100)  NOT NULL DEFAULT '',
    gcjm_etc2     VARCHAR(100)  NOT NULL DEFAULT '',
    gcjm_etc3     VARCHAR(100)  NOT NULL DEFAULT '',
    gcjm_etc4     VARCHAR(100)  NOT NULL DEFAULT '',
    gcjm_etc5     VARCHAR(100)  NOT NULL DEFAULT '',
    PRIMARY KEY (gcjm_ymd, gcjm_gubun, gcjm_num),
    KEY gcjm_chart_ymd (gcjm_chart, gcjm_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Snack item codes, one row per code, category and validity period.
CREATE TABLE IF NOT EXISTS gsm (
    gsm_code     VARCHAR(10)  NOT NULL DEFAULT '',    -- 8-digit text
    gsm_gubun    VARCHAR(10)  NOT NULL DEFAULT '',    -- category, kt 50xx sub-code (2 characters)
    gsm_symd     VARCHAR(8)   NOT NULL DEFAULT '',
    gsm_eymd     VARCHAR(8)   NOT NULL DEFAULT '',    -- '' = open-ended
    gsm_jungji   VARCHAR(8)   NOT NULL DEFAULT '',    -- stop date, '' = not stopped
    gsm_myung    VARCHAR(100) NOT NULL DEFAULT '',
    gsm_su       INT          NOT NULL DEFAULT 0,
    gsm_danga    DOUBLE       NOT NULL DEFAULT 0,
    gsm_indanga  DOUBLE       NOT NULL DEFAULT 0,
    gsm_chamgo   VARCHAR(200) NOT NULL DEFAULT '',
    gsm_username VARCHAR(30)  NOT NULL DEFAULT '',
    PRIMARY KEY (gsm_code, gsm_gubun, gsm_symd),
    KEY gsm_gubun (gsm_gubun)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Other codes: kt_code = 2-digit group + 2-digit sub-code ('5000' heads group 50, '5001'... items).
CREATE TABLE IF NOT EXISTS kt (
    kt_code  VARCHAR(10)  NOT NULL DEFAULT '',
    kt_myung VARCHAR(100) NOT NULL DEFAULT '',
    PRIMARY KEY (kt_code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Patients.
CREATE TABLE IF NOT EXISTS wj (
    wj_chart    VARCHAR(8)  NOT NULL DEFAULT '',
    wj_suname   VARCHAR(50) NOT NULL DEFAULT '',
    wj_sex      VARCHAR(2)  NOT NULL DEFAULT '',      -- 'M' / 'F'
    wj_birthday VARCHAR(8)  NOT NULL DEFAULT '',
    wj_tel      VARCHAR(30) NOT NULL DEFAULT '',
    PRIMARY KEY (wj_chart)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Admissions. it_gubun '2' = discharged (on it_teymd); it_bscode = 3 ward + 4 room + 2 bed.
CREATE TABLE IF NOT EXISTS it (
    it_auto          INT          NOT NULL AUTO_INCREMENT,
    it_chart         VARCHAR(8)   NOT NULL DEFAULT '',
    it_ibymd         VARCHAR(8)   NOT NULL DEFAULT '',
    it_teymd         VARCHAR(8)   NOT NULL DEFAULT '',
    it_gubun         CHAR(1)      NOT NULL DEFAULT '',
    it_bscode        VARCHAR(9)   NOT NULL DEFAULT '',
    it_suname        VARCHAR(50)  NOT NULL DEFAULT '',
    it_sex           VARCHAR(2)   NOT NULL DEFAULT '',
    it_birthday      VARCHAR(8)   NOT NULL DEFAULT '',
    it_guardianname  VARCHAR(50)  NOT NULL DEFAULT '',
    it_guardiantel   VARCHAR(30)  NOT NULL DEFAULT '',
    it_guardianname2 VARCHAR(50)  NOT NULL DEFAULT '',
    it_guardiantel2  VARCHAR(30)  NOT NULL DEFAULT '',
    PRIMARY KEY (it_auto),
    UNIQUE KEY it_chart_ibymd (it_chart, it_ibymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Coverage periods of an admission. ch_jabo '0' normal ('1', '2' excluded by the lists);
-- ch_yuhyung 04-09 insurance kind, ch_etc2 aid class; ch_endymd '' = still open.
CREATE TABLE IF NOT EXISTS ich (
    ch_auto     INT         NOT NULL AUTO_INCREMENT,
    ch_itauto   INT         NOT NULL DEFAULT 0,       -- it.it_auto
    ch_chart    VARCHAR(8)  NOT NULL DEFAULT '',
    ch_ibymd    VARCHAR(8)  NOT NULL DEFAULT '',
    ch_startymd VARCHAR(8)  NOT NULL DEFAULT '',
    ch_endymd   VARCHAR(8)  NOT NULL DEFAULT '',
    ch_jabo     CHAR(1)     NOT NULL DEFAULT '0',
    ch_yuhyung  VARCHAR(2)  NOT NULL DEFAULT '',
    ch_etc2     VARCHAR(10) NOT NULL DEFAULT '',
    PRIMARY KEY (ch_auto),
    KEY ch_itauto (ch_itauto),
    KEY ch_chart_ibymd (ch_chart, ch_ibymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Ward history: the bed (bsh_bscode) from bsh_ymd on, within admission bsh_ibymd.
CREATE TABLE IF NOT EXISTS bsh (
    bsh_auto   INT        NOT NULL AUTO_INCREMENT,
    bsh_chart  VARCHAR(8) NOT NULL DEFAULT '',
    bsh_ibymd  VARCHAR(8) NOT NULL DEFAULT '',
    bsh_ymd    VARCHAR(8) NOT NULL DEFAULT '',
    bsh_bscode VARCHAR(9) NOT NULL DEFAULT '',
    PRIMARY KEY (bsh_auto),
    KEY bsh_chart_ymd (bsh_chart, bsh_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Wards and rooms. bsb_index '0': a ward, bsb_station = the 3-character ward code that starts a
-- bscode. bsb_index '1': a room of ward bsb_station, bsb_room = the 4 characters after it.
CREATE TABLE IF NOT EXISTS bsbase (
    bsb_index       CHAR(1)     NOT NULL DEFAULT '0',
    bsb_station     VARCHAR(3)  NOT NULL DEFAULT '',
    bsb_room        VARCHAR(4)  NOT NULL DEFAULT '',
    bsb_stationname VARCHAR(50) NOT NULL DEFAULT '',  -- ward name (index '0') or room name (index '1')
    bsb_beds        INT         NOT NULL DEFAULT 0,   -- number of beds of a room
    PRIMARY KEY (bsb_index, bsb_station, bsb_room)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Holidays per business unit (gh_saup '00' is the one the calendar reads).
CREATE TABLE IF NOT EXISTS gh (
    gh_saup  VARCHAR(2)  NOT NULL DEFAULT '00',
    gh_ymd   VARCHAR(8)  NOT NULL DEFAULT '',
    gh_myung VARCHAR(50) NOT NULL DEFAULT '',
    PRIMARY KEY (gh_saup, gh_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- usf_bsh_latestdata(chart, ymd, ibymd): the chart's latest bsh row on or before ymd (within
-- admission ibymd unless it is ''), as 'bsh_ymd|bsh_ibymd|bsh_bscode'; '' when there is none.
-- usf_bsh_conv(field, data): one field of that text: 'ymd', 'ibymd' or 'bscode' (else '').
DROP FUNCTION IF EXISTS usf_bsh_latestdata;
DROP FUNCTION IF EXISTS usf_bsh_conv;

DELIMITER //
CREATE FUNCTION usf_bsh_latestdata(
    p_chart VARCHAR(8) CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci,
    p_ymd   VARCHAR(8) CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci,
    p_ibymd VARCHAR(8) CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci)
RETURNS VARCHAR(40) CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci
NOT DETERMINISTIC READS SQL DATA
BEGIN
    DECLARE v_data VARCHAR(40) CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci DEFAULT '';
    SET v_data = (SELECT CONCAT(bsh_ymd, '|', bsh_ibymd, '|', bsh_bscode)
                    FROM bsh
                   WHERE bsh_chart = p_chart
                     AND bsh_ymd <= p_ymd
                     AND (IFNULL(p_ibymd, '') = '' OR bsh_ibymd = p_ibymd)
                   ORDER BY bsh_ymd DESC, bsh_auto DESC
                   LIMIT 1);
    RETURN IFNULL(v_data, '');
END //

CREATE FUNCTION usf_bsh_conv(
    p_field VARCHAR(20) CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci,
    p_data  VARCHAR(40) CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci)
RETURNS VARCHAR(20) CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci
DETERMINISTIC NO SQL
BEGIN
    IF IFNULL(p_data, '') = '' THEN
        RETURN '';
    END IF;
    RETURN CASE p_field
        WHEN 'ymd'    THEN SUBSTRING_INDEX(p_data, '|', 1)
        WHEN 'ibymd'  THEN SUBSTRING_INDEX(SUBSTRING_INDEX(p_data, '|', 2), '|', -1)
        WHEN 'bscode' THEN SUBSTRING_INDEX(p_data, '|', -1)
        ELSE '' END;
END //
DELIMITER ;
