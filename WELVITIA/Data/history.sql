-- The lookup history, built into history.sdf with the sqlite3 tool. It starts empty; clsHistory.Write
-- inserts the material's UN number as material_id and the flags as 'Y' or 'N'.
CREATE TABLE history (history_id INTEGER, material_id INTEGER, guide_number_cd TEXT, dangerous_good_id INTEGER,
 water TEXT, spilled TEXT, toxic TEXT, chemical TEXT, poly TEXT, dangerous_good_name_txt TEXT);
