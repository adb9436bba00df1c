-- Stand-in shop's database: only the tables and columns that the interface file reads and writes.
CREATE DATABASE IF NOT EXISTS shop CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'shop'@'127.0.0.1' IDENTIFIED BY 'shop';
GRANT ALL ON shop.* TO 'shop'@'127.0.0.1';
USE shop;
CREATE TABLE IF NOT EXISTS customers (
  customers_id INT AUTO_INCREMENT PRIMARY KEY,
  customers_gender CHAR(1) NOT NULL DEFAULT '',
  customers_firstname VARCHAR(64) NOT NULL DEFAULT '',
  customers_lastname VARCHAR(64) NOT NULL DEFAULT '',
  customers_dob DATETIME NOT NULL DEFAULT '0001-01-01 00:00:00',
  customers_email_address VARCHAR(96) NOT NULL DEFAULT '',
  customers_nick VARCHAR(96) NOT NULL DEFAULT '',
  customers_telephone VARCHAR(32) NOT NULL DEFAULT '',
  customers_fax VARCHAR(32) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS customers_info (
  customers_info_id INT PRIMARY KEY,
  customers_info_date_of_last_logon DATETIME NULL,
  customers_info_number_of_logons INT NOT NULL DEFAULT 0,
  customers_info_date_account_created DATETIME NULL
);
CREATE TABLE IF NOT EXISTS orders (
  orders_id INT AUTO_INCREMENT PRIMARY KEY,
  customers_name VARCHAR(64) NOT NULL DEFAULT '',
  customers_company VARCHAR(64) NOT NULL DEFAULT '',
  customers_street_address VARCHAR(64) NOT NULL DEFAULT '',
  customers_suburb VARCHAR(32) NOT NULL DEFAULT '',
  customers_city VARCHAR(32) NOT NULL DEFAULT '',
  customers_postcode VARCHAR(10) NOT NULL DEFAULT '',
  customers_state VARCHAR(32) NOT NULL DEFAULT '',
  customers_country VARCHAR(32) NOT NULL DEFAULT '',
  customers_telephone VARCHAR(32) NOT NULL DEFAULT '',
  customers_email_address VARCHAR(96) NOT NULL DEFAULT '',
  delivery_name VARCHAR(64) NOT NULL DEFAULT '',
  delivery_company VARCHAR(64) NOT NULL DEFAULT '',
  delivery_street_address VARCHAR(64) NOT NULL DEFAULT '',
  delivery_suburb VARCHAR(32) NOT NULL DEFAULT '',
  delivery_city VARCHAR(32) NOT NULL DEFAULT '',
  delivery_postcode VARCHAR(10) NOT NULL DEFAULT '',
  delivery_state VARCHAR(32) NOT NULL DEFAULT '',
  delivery_country VARCHAR(32) NOT NULL DEFAULT '',
  billing_name VARCHAR(64) NOT NULL DEFAULT '',
  billing_company VARCHAR(64) NOT NULL DEFAULT '',
  billing_street_address VARCHAR(64) NOT NULL DEFAULT '',
  billing_suburb VARCHAR(32) NOT NULL DEFAULT '',
  billing_city VARCHAR(32) NOT NULL DEFAULT '',
  billing_postcode VARCHAR(10) NOT NULL DEFAULT '',
  billing_state VARCHAR(32) NOT NULL DEFAULT '',
  billing_country VARCHAR(32) NOT NULL DEFAULT '',
  date_purchased DATETIME NULL,
  orders_status INT NOT NULL DEFAULT 1,
  orders_date_finished DATETIME NULL,
  currency CHAR(3) NULL,
  order_total DECIMAL(14,2) NULL
);
CREATE TABLE IF NOT EXISTS orders_products (
  orders_products_id INT AUTO_INCREMENT PRIMARY KEY,
  orders_id INT NOT NULL DEFAULT 0,
  products_id INT NOT NULL DEFAULT 0,
  products_model VARCHAR(32) NULL,
  products_name VARCHAR(64) NOT NULL DEFAULT '',
  products_price DECIMAL(15,4) NOT NULL DEFAULT 0,
  final_price DECIMAL(15,4) NOT NULL DEFAULT 0,
  products_quantity FLOAT NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS orders_products_attributes (
  orders_products_attributes_id INT AUTO_INCREMENT PRIMARY KEY,
  orders_products_id INT NOT NULL DEFAULT 0,
  products_options VARCHAR(32) NOT NULL DEFAULT '',
  products_options_values TEXT NOT NULL
);
CREATE TABLE IF NOT EXISTS orders_status (
  orders_status_id INT PRIMARY KEY,
  orders_status_name VARCHAR(32) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS orders_status_history (
  orders_status_history_id INT AUTO_INCREMENT PRIMARY KEY,
  orders_id INT NOT NULL DEFAULT 0,
  orders_status_id INT NOT NULL DEFAULT 0,
  comments TEXT NULL
);
CREATE TABLE IF NOT EXISTS products (
  products_id INT AUTO_INCREMENT PRIMARY KEY,
  products_image VARCHAR(255) NULL
);
INSERT IGNORE INTO orders_status VALUES (1, 'Pending'), (2, 'Processing'), (3, 'Delivered'), (4, 'Update');
