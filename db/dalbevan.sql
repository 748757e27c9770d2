-- Schema of the program's database; safe to load again: mysql < db/dalbevan.sql
CREATE DATABASE IF NOT EXISTS dalbevan;
CREATE USER IF NOT EXISTS 'dalbevan'@'localhost' IDENTIFIED BY 'dalbevan';
GRANT ALL PRIVILEGES ON dalbevan.* TO 'dalbevan'@'localhost';
USE dalbevan;

CREATE TABLE IF NOT EXISTS pelanggan (
  noplat VARCHAR(20) PRIMARY KEY,
  noktp VARCHAR(30),
  nama VARCHAR(100),
  merk VARCHAR(50),
  lastserv DATE
);

CREATE TABLE IF NOT EXISTS transaksi (
  notrans INT AUTO_INCREMENT PRIMARY KEY,
  noplat VARCHAR(20),
  service VARCHAR(50),
  tanggal DATE,
  keluhan TEXT,
  biayatbh VARCHAR(20),
  tothrg VARCHAR(20),
  status VARCHAR(5)
);

-- level 1 is the owner, level 2 the staff who may only insert and list
CREATE TABLE IF NOT EXISTS login (
  username VARCHAR(50) PRIMARY KEY,
  password VARCHAR(100) NOT NULL,
  level INT NOT NULL
);
