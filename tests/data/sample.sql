-- Sample star schema for VelvoTo: one fact table of sales and three dimensions.
CREATE TABLE product (
    product_id integer PRIMARY KEY,
    name       varchar(40) NOT NULL,
    category   varchar(20) NOT NULL,
    price      numeric(10,2) NOT NULL
);

CREATE TABLE store (
    store_id integer PRIMARY KEY,
    name     varchar(40) NOT NULL,
    city     varchar(30) NOT NULL,
    region   varchar(20) NOT NULL
);

CREATE TABLE calendar (
    date_id     integer PRIMARY KEY,
    cal_date    date NOT NULL,
    cal_year    integer NOT NULL,
    cal_quarter integer NOT NULL,
    cal_month   integer NOT NULL,
    month_name  varchar(10) NOT NULL
);

CREATE TABLE sales (
    sale_id    integer PRIMARY KEY,
    date_id    integer NOT NULL REFERENCES calendar,
    product_id integer NOT NULL REFERENCES product,
    store_id   integer NOT NULL REFERENCES store,
    quantity   integer NOT NULL,
    amount     numeric(12,2) NOT NULL
);

INSERT INTO product VALUES
    (1, 'Green tea', 'Drinks', 2.50),
    (2, 'Coffee', 'Drinks', 3.20),
    (3, 'Orange juice', 'Drinks', 2.80),
    (4, 'Rye bread', 'Bakery', 1.90),
    (5, 'Croissant', 'Bakery', 1.20),
    (6, 'Cheddar', 'Dairy', 4.60);

INSERT INTO store VALUES
    (1, 'North Street', 'Leeds', 'North'),
    (2, 'Harbour', 'Bristol', 'South'),
    (3, 'Market Square', 'York', 'North');

INSERT INTO calendar
SELECT row_number() OVER (ORDER BY d)::integer, d::date,
       extract(year FROM d)::integer, extract(quarter FROM d)::integer,
       extract(month FROM d)::integer, to_char(d, 'FMMonth')
FROM generate_series(date '2024-01-15', date '2024-12-15', interval '1 month') AS d;

INSERT INTO sales
SELECT n, 1 + n % 12, 1 + n % 6, 1 + n % 3, 1 + n % 5,
       (1 + n % 5) * (SELECT price FROM product WHERE product_id = 1 + n % 6)
FROM generate_series(1, 36) AS n;

CREATE VIEW sales_by_store AS
SELECT s.name AS store, c.cal_year, c.cal_month, sum(f.quantity) AS quantity, sum(f.amount) AS amount
FROM sales f
JOIN store s ON s.store_id = f.store_id
JOIN calendar c ON c.date_id = f.date_id
GROUP BY s.name, c.cal_year, c.cal_month;
