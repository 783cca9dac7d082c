DROP TABLE IF EXISTS stud;
CREATE TABLE stud (
    rno integer PRIMARY KEY,
    studName varchar(50),
    courseID integer,
    countryID integer,
    stateID integer
);
INSERT INTO stud VALUES
    (1, 'Asha', 101, 1, 11),
    (2, 'Ravi', 102, 1, 12),
    (3, 'Meera', 101, 1, 11);
