-- Two customers and two orders with their products, for the shop stand-in (stubs/shop).
DELETE FROM customers; DELETE FROM customers_info; DELETE FROM orders; DELETE FROM orders_products;
DELETE FROM orders_products_attributes; DELETE FROM orders_status_history; DELETE FROM products;
INSERT INTO customers VALUES
  (1, 'm', 'Tom', 'Lee', '1980-01-02 00:00:00', 'tom@shop.example', 'tom', '555-0101', ''),
  (2, 'f', 'Ann', 'Wu', '1990-03-04 00:00:00', 'ann@shop.example', 'ann', '555-0102', '');
INSERT INTO customers_info VALUES (1, '2026-12-01 10:00:00', 3, '2026-11-01 09:00:00'), (2, NULL, 1, '2026-11-20 18:30:00');
INSERT INTO products VALUES (10, 'shirt.jpg'), (11, 'hat.jpg');
INSERT INTO orders (orders_id, customers_name, customers_telephone, customers_email_address, delivery_name, delivery_street_address,
  delivery_city, delivery_postcode, delivery_country, billing_name, billing_country, date_purchased, orders_status, currency, order_total) VALUES
  (1, 'Tom Lee', '555-0101', 'tom@shop.example', 'Tom Lee', '1 Main St', 'Springfield', '12345', 'United States', 'Tom Lee', 'United States', '2026-12-01 10:05:00', 1, 'USD', 25.00),
  (2, 'Ann Wu', '555-0102', 'ann@shop.example', 'Ann Wu', '2 High St', 'Leeds', 'LS1 1AA', 'United Kingdom', 'Ann Wu', 'France', '2026-12-02 11:00:00', 1, 'GBP', 10.00);
INSERT INTO orders_products (orders_products_id, orders_id, products_id, products_model, products_name, products_price, final_price, products_quantity) VALUES
  (1, 1, 10, 'SH-1', 'Shirt', 10, 10, 2), (2, 1, 11, 'HT-1', 'Hat', 5, 5, 1), (3, 2, 10, 'SH-1', 'Shirt', 10, 10, 1);
INSERT INTO orders_products_attributes (orders_products_id, products_options, products_options_values) VALUES (1, 'Size', 'L');
INSERT INTO orders_status_history (orders_id, orders_status_id, comments) VALUES (1, 1, ''), (2, 1, '');
