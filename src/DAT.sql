-- The quote database DAT, made into the file at build with sqlite3.
-- Full holds SAMPLE MSFT daily prices, not real quotes: a fixed pseudo-random walk over the weekdays
-- of 1/1/1985 to 12/31/2003, with a drop of 6% on about one day in fifty.
CREATE TABLE Full (Symbol TEXT, DDate DATETIME, Price DOUBLE -- sample figures, not real quotes
);
CREATE TABLE SymbolList (Symbol TEXT);
INSERT INTO SymbolList VALUES ('MSFT');
WITH RECURSIVE Walk (D, Seed, Price) AS (
  SELECT date('1985-01-01'), 20050101, 25.0
  UNION ALL
  SELECT date(D, '+1 day'), (Seed * 1103515245 + 12345) % 2147483648,
    CASE WHEN strftime('%w', D, '+1 day') IN ('0', '6') THEN Price
         WHEN (Seed / 65536) % 50 = 0 THEN Price * 0.94
         ELSE Price * (1 + ((Seed / 65536) % 1000 - 470) / 20000.0) END
  FROM Walk WHERE D < '2003-12-31')
INSERT INTO Full SELECT 'MSFT', D, round(Price, 2) FROM Walk WHERE strftime('%w', D) NOT IN ('0', '6');
