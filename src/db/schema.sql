-- タイプ別原料受払一覧（NSPR0080）のテーブル
DROP TABLE IF EXISTS t_ukeharai;
DROP TABLE IF EXISTS m_wp;
-- 銘柄マスタ（cd_grade 1:Ａタイプ 2:Ｂタイプ 3:Ｃタイプ）
CREATE TABLE m_wp (
	cd_wp varchar(5) PRIMARY KEY,
	nm_wp varchar(40) NOT NULL,
	cd_grade smallint NOT NULL CHECK (cd_grade BETWEEN 1 AND 3)
);
-- 原料受払（日ごとの受入・払出）
CREATE TABLE t_ukeharai (
	dt_ukeharai date NOT NULL,
	cd_wp varchar(5) NOT NULL REFERENCES m_wp,
	su_ukeire integer NOT NULL DEFAULT 0,
	su_haraidashi integer NOT NULL DEFAULT 0,
	PRIMARY KEY (dt_ukeharai, cd_wp)
);
