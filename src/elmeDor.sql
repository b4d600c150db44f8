-- TR_waypoints, the table LorvaVik keeps its waypoints in. Applying it again changes nothing.
CREATE TABLE IF NOT EXISTS TR_waypoints (
    wID INTEGER PRIMARY KEY AUTOINCREMENT,
    coord1_lat REAL,
    coord1_long REAL,
    coord1_desc TEXT,
    coord2_lat REAL,
    coord2_long REAL
);
