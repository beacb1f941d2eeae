-- 個数 (allowed fractional parts of a piece count, e.g. 0.5): Master.GetApp個数 checks a fraction against it.
CREATE TABLE App個数 (
  個数 DECIMAL(6,4) NOT NULL PRIMARY KEY
);
