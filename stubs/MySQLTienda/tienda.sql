-- Tables of the web shop database (table prefix "ps") that the program's web link writes and reads:
-- dlgInicio exports families, brands, VAT types, sizes/colours and articles (and their stock) into them,
-- dlgPedidos lists and imports the shop's paid orders. Plain MySQL/MariaDB; one sample order for a first try.
CREATE TABLE ps_accessory (id_product_1 INT NOT NULL, id_product_2 INT NOT NULL);
CREATE TABLE ps_attribute (id_attribute INT NOT NULL PRIMARY KEY, id_attribute_group INT NOT NULL, color VARCHAR(32) NULL);
CREATE TABLE ps_attribute_group (id_attribute_group INT NOT NULL PRIMARY KEY, is_color_group TINYINT NOT NULL DEFAULT 0);
CREATE TABLE ps_attribute_group_lang (id_attribute_group INT NOT NULL, id_lang INT NOT NULL, name VARCHAR(128), public_name VARCHAR(64));
CREATE TABLE ps_attribute_impact (id_attribute_impact INT NOT NULL AUTO_INCREMENT PRIMARY KEY, id_product INT, id_attribute INT, weight DECIMAL(20,6), price DECIMAL(17,2));
CREATE TABLE ps_attribute_lang (id_attribute INT NOT NULL, id_lang INT NOT NULL, name VARCHAR(128));
CREATE TABLE ps_category (id_category INT NOT NULL PRIMARY KEY, id_parent INT NOT NULL, level_depth TINYINT NOT NULL DEFAULT 0,
  nleft INT NOT NULL DEFAULT 0, nright INT NOT NULL DEFAULT 0, active TINYINT NOT NULL DEFAULT 0, date_add DATETIME, date_upd DATETIME, position INT NOT NULL DEFAULT 0);
CREATE TABLE ps_category_group (id_category INT NOT NULL, id_group INT NOT NULL);
CREATE TABLE ps_category_lang (id_category INT NOT NULL, id_lang INT NOT NULL, name VARCHAR(128), description TEXT, link_rewrite VARCHAR(128),
  meta_title VARCHAR(128), meta_keywords VARCHAR(255), meta_description VARCHAR(255));
CREATE TABLE ps_category_product (id_category INT NOT NULL, id_product INT NOT NULL, position INT NOT NULL DEFAULT 0);
CREATE TABLE ps_image (id_image INT NOT NULL PRIMARY KEY, id_product INT NOT NULL, position INT NOT NULL DEFAULT 0, cover TINYINT NOT NULL DEFAULT 0);
CREATE TABLE ps_image_lang (id_image INT NOT NULL, id_lang INT NOT NULL, legend VARCHAR(128), PRIMARY KEY (id_image, id_lang));
CREATE TABLE ps_manufacturer (id_manufacturer INT NOT NULL PRIMARY KEY, name VARCHAR(64), date_add DATETIME, date_upd DATETIME, active TINYINT NOT NULL DEFAULT 0);
CREATE TABLE ps_manufacturer_lang (id_manufacturer INT NOT NULL, id_lang INT NOT NULL, description TEXT, short_description VARCHAR(254),
  meta_title VARCHAR(128), meta_keywords VARCHAR(255), meta_description VARCHAR(255));
CREATE TABLE ps_product (id_product INT NOT NULL PRIMARY KEY, id_supplier INT, id_manufacturer INT, id_tax_rules_group INT, id_category_default INT,
  id_color_default INT, on_sale TINYINT, online_only TINYINT, ean13 VARCHAR(13), quantity INT NOT NULL DEFAULT 0, minimal_quantity INT,
  price DECIMAL(20,6), wholesale_price DECIMAL(20,6), unit_price_ratio DECIMAL(20,6), additional_shipping_cost DECIMAL(20,2),
  reference VARCHAR(32), width FLOAT, height FLOAT, out_of_stock INT, quantity_discount TINYINT, customizable TINYINT,
  uploadable_files TINYINT, text_fields TINYINT, active TINYINT, available_for_order TINYINT, `condition` VARCHAR(16),
  show_price TINYINT, indexed TINYINT, cache_is_pack TINYINT, cache_has_attachments TINYINT, date_add DATETIME, date_upd DATETIME);
CREATE TABLE ps_product_attribute (id_product_attribute INT NOT NULL PRIMARY KEY, id_product INT NOT NULL, reference VARCHAR(32),
  price DECIMAL(20,6), quantity INT NOT NULL DEFAULT 0);
CREATE TABLE ps_product_attribute_combination (id_attribute INT NOT NULL, id_product_attribute INT NOT NULL);
CREATE TABLE ps_product_lang (id_product INT NOT NULL, id_lang INT NOT NULL, description TEXT, description_short TEXT, link_rewrite VARCHAR(128),
  meta_description VARCHAR(255), meta_keywords VARCHAR(255), meta_title VARCHAR(128), name VARCHAR(128), available_now VARCHAR(255), available_later VARCHAR(255));
CREATE TABLE ps_search_index (id_product INT NOT NULL, id_word VARCHAR(64) NOT NULL, weight SMALLINT NOT NULL DEFAULT 1);
CREATE TABLE ps_search_word (id_word VARCHAR(64) NOT NULL, id_lang INT NOT NULL, word VARCHAR(64));
CREATE TABLE ps_specific_price (id_specific_price INT NOT NULL AUTO_INCREMENT PRIMARY KEY, id_product INT NOT NULL, from_quantity INT,
  reduction DECIMAL(20,6), reduction_type VARCHAR(16));
CREATE TABLE ps_tax (id_tax INT NOT NULL PRIMARY KEY, rate DECIMAL(10,3), active TINYINT NOT NULL DEFAULT 1);
CREATE TABLE ps_tax_lang (id_tax INT NOT NULL, id_lang INT NOT NULL, name VARCHAR(32));
CREATE TABLE ps_tax_rule (id_tax_rule INT NOT NULL, id_tax_rules_group INT NOT NULL, id_country INT NOT NULL, id_state INT, id_county INT,
  id_tax INT NOT NULL, state_behavior INT, county_behavior INT);
CREATE TABLE ps_tax_rules_group (id_tax_rules_group INT NOT NULL PRIMARY KEY, name VARCHAR(50), active INT);
-- The shop's customers and orders, read by dlgPedidos.
CREATE TABLE ps_customer (id_customer INT NOT NULL AUTO_INCREMENT PRIMARY KEY, firstname VARCHAR(32), lastname VARCHAR(32), email VARCHAR(128));
CREATE TABLE ps_address (id_address INT NOT NULL AUTO_INCREMENT PRIMARY KEY, id_customer INT NOT NULL, id_country INT NOT NULL, alias VARCHAR(32),
  address1 VARCHAR(128), postcode VARCHAR(12), city VARCHAR(64), phone VARCHAR(16), phone_mobile VARCHAR(16), dni VARCHAR(16));
CREATE TABLE ps_country_lang (id_country INT NOT NULL, id_lang INT NOT NULL, name VARCHAR(64));
CREATE TABLE ps_orders (id_order INT NOT NULL AUTO_INCREMENT PRIMARY KEY, id_customer INT NOT NULL, id_address_invoice INT NOT NULL,
  payment VARCHAR(255), total_paid DECIMAL(17,2), total_shipping DECIMAL(17,2), valid TINYINT NOT NULL DEFAULT 0, date_add DATETIME);
CREATE TABLE ps_order_detail (id_order_detail INT NOT NULL AUTO_INCREMENT PRIMARY KEY, id_order INT NOT NULL, product_id INT NOT NULL,
  product_name VARCHAR(255), product_quantity INT NOT NULL DEFAULT 0, product_price DECIMAL(20,6));

INSERT INTO ps_country_lang (id_country, id_lang, name) VALUES (6, 3, 'España');
INSERT INTO ps_customer (id_customer, firstname, lastname, email) VALUES (1, 'Lucía', 'Ferrer', 'lucia@ejemplo.es');
INSERT INTO ps_address (id_address, id_customer, id_country, alias, address1, postcode, city, phone, phone_mobile, dni)
  VALUES (1, 1, 6, 'Casa', 'Calle Mayor 1', '46001', 'Valencia', '960000000', '600000000', '12345678Z');
INSERT INTO ps_orders (id_order, id_customer, id_address_invoice, payment, total_paid, total_shipping, valid, date_add)
  VALUES (1, 1, 1, 'Transferencia', 30.25, 5.00, 1, '2026-12-01 10:00:00');
INSERT INTO ps_orders (id_order, id_customer, id_address_invoice, payment, total_paid, total_shipping, valid, date_add)
  VALUES (2, 1, 1, 'Tarjeta', 12.10, 0, 0, '2026-12-02 10:00:00');
INSERT INTO ps_order_detail (id_order, product_id, product_name, product_quantity, product_price) VALUES (1, 1, 'Artículo de prueba', 2, 10.33);
