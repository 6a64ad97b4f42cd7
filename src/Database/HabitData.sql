-- Local per-computer data (HabitData.mdb), created by the Jet stand-in on first open.
CREATE TABLE IF NOT EXISTS 電腦預設值 (電腦識別碼 TEXT, 低網速模式 TEXT, 系統語言 TEXT);
CREATE TABLE IF NOT EXISTS 介面欄高 (介面編號 TEXT, L_1_1 TEXT, L_2_1 TEXT, L_3_1 TEXT, L_1_2 TEXT, L_2_2 TEXT, L_3_2 TEXT);
