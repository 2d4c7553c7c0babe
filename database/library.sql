-- The library's tables: the columns that the program's SQL reads.
CREATE TABLE `user` (
  `user_name` VARCHAR(50) NOT NULL PRIMARY KEY,
  `pass` CHAR(40) NOT NULL,            -- SHA-1 hex, as LogIns compares sha(@pass)
  `type` VARCHAR(20) NOT NULL,         -- Administrator, Librarian or Encoder
  `name` VARCHAR(100) NOT NULL
);

CREATE TABLE `items` (
  `item_id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `accessionNumber` VARCHAR(30) NOT NULL,
  `item_title` VARCHAR(200) NOT NULL,
  `item_author` VARCHAR(100),
  `item_publisher` VARCHAR(100),
  `copyright_yr` VARCHAR(10),
  `item_cost` DECIMAL(10,2)
);

CREATE TABLE `replica_items` (
  `items_id` INT NOT NULL PRIMARY KEY,
  `accessionNumber` VARCHAR(30) NOT NULL,
  `copy` INT NOT NULL DEFAULT 0,
  `statistic` INT NOT NULL DEFAULT 0   -- how many times the book was borrowed
);

CREATE TABLE `borrowers` (
  `borrower_id` VARCHAR(30) NOT NULL PRIMARY KEY,
  `fname` VARCHAR(50) NOT NULL,
  `lname` VARCHAR(50) NOT NULL,
  `mname` VARCHAR(50) NOT NULL DEFAULT '',
  `address` VARCHAR(200),
  `age` INT,
  `sex` VARCHAR(10),
  `type` VARCHAR(20),
  `yr` VARCHAR(20),
  `statistic` INT NOT NULL DEFAULT 0   -- how many books the borrower borrowed
);

CREATE TABLE `borrow` (
  `borrow_id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `accessionNumber` VARCHAR(30) NOT NULL,
  `no_copy` INT NOT NULL,
  `dateBorrow` DATETIME NOT NULL,
  `purpose` VARCHAR(200),
  `borrowers_id` VARCHAR(30) NOT NULL,
  `status` VARCHAR(20)                 -- 'Due', 'Lost' or 'Replaced'
);

CREATE TABLE `return` (
  `return_id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `accessionNumber` VARCHAR(30) NOT NULL,
  `noCopy` INT NOT NULL,
  `dateReturned` DATETIME NOT NULL
);

CREATE TABLE `penalties` (
  `penalty_id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `borrower_id` VARCHAR(30) NOT NULL,
  `accessionNumber` VARCHAR(30) NOT NULL,
  `payments` DECIMAL(10,2) NOT NULL,
  `datePay` DATETIME NOT NULL
);
