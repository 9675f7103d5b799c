-- Stand-in for the game's database: only the three tables and the columns the rates editor
-- touches, with a few rows. stubs/start-db.sh loads it into MariaDB; loading it again resets the rows.
DROP TABLE IF EXISTS t_npc, t_affinity, t_skillLevel;

CREATE TABLE t_npc (
  a_index INT PRIMARY KEY,
  a_exp INT, a_skill_point INT, a_prize INT,
  a_item_percent_0 INT, a_item_percent_1 INT, a_item_percent_2 INT, a_item_percent_3 INT,
  a_item_percent_4 INT, a_item_percent_5 INT, a_item_percent_6 INT, a_item_percent_7 INT,
  a_item_percent_8 INT, a_item_percent_9 INT, a_item_percent_10 INT, a_item_percent_11 INT,
  a_item_percent_12 INT, a_item_percent_13 INT, a_item_percent_14 INT, a_item_percent_15 INT,
  a_item_percent_16 INT, a_item_percent_17 INT, a_item_percent_18 INT, a_item_percent_19 INT
);
INSERT INTO t_npc VALUES
  (1, 200, 40, 80, 10, 20, 30, 40, 50, 60, 70, 80, 90, 100, 110, 120, 130, 140, 150, 160, 170, 180, 190, 200),
  (2, 1000, 100, 400, 200, 400, 600, 800, 1000, 1200, 1400, 1600, 1800, 2000, 2200, 2400, 2600, 2800, 3000, 3200, 3400, 3600, 3800, 4000);

CREATE TABLE t_affinity (
  a_index INT PRIMARY KEY,
  a_maxvalue INT, a_needitemcount INT
);
INSERT INTO t_affinity VALUES (1, 1000, 10), (2, 3000, 40);

CREATE TABLE t_skillLevel (
  a_index INT, a_level INT,
  a_learnSP INT,
  a_NeedItemIndex1 INT, a_NeedItemCount1 INT, a_NeedItemIndex2 INT, a_NeedItemCount2 INT,
  a_LearnItemIndex1 INT, a_LearnItemCount1 INT, a_LearnItemIndex2 INT, a_LearnItemCount2 INT,
  a_LearnItemIndex3 INT, a_LearnItemCount3 INT,
  PRIMARY KEY (a_index, a_level)
);
INSERT INTO t_skillLevel VALUES
  (1, 1, 5, 701, 1, 702, 2, 19, 1000, 723, 3, 724, 4),
  (2, 1, 12, 703, 2, 704, 3, 19, 5000, 725, 5, 726, 6);
