CREATE TABLE `calc` (
    `key` INTEGER PRIMARY KEY AUTOINCREMENT,
    `Period` DECIMAL(18, 3),
    `NetGrowth` DECIMAL(18, 3),
    `Total` DECIMAL(18, 3)
);
