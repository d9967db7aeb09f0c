CREATE TABLE pressure (Date TEXT, Systolic REAL, Diastolic REAL, Pulse REAL);
