CREATE TABLE zipcodes (zip TEXT, city TEXT, state TEXT, latitude REAL, longitude REAL, county TEXT);
CREATE INDEX idx_zipcodes_zip ON zipcodes (zip);
