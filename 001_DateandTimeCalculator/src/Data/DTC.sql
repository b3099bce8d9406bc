-- The calculator's data. The database file DTC.mdb is made from this script beside it.
CREATE TABLE Tasks (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Title TEXT NOT NULL,
    Description TEXT NOT NULL,
    Category TEXT NOT NULL,
    Image TEXT NOT NULL,
    Text1 TEXT NOT NULL,
    Text2 TEXT NOT NULL,
    o1 INTEGER NOT NULL, -- first input: 1 a date, 2 a time span
    o2 INTEGER NOT NULL, -- second input: 1 a date, 2 a time span
    op INTEGER NOT NULL  -- 1 add, 2 subtract
);
INSERT INTO Tasks (ID, Title, Description, Category, Image, Text1, Text2, o1, o2, op) VALUES
(1, 'Time Between Dates', 'Finds the time span between two dates and times.', 'Dates', 'task1', 'first date', 'second date', 1, 1, 2),
(2, 'Date After a Time Span', 'Finds the date and time a time span after a given date.', 'Dates', 'task2', 'start date', 'time span', 1, 2, 1),
(3, 'Date Before a Time Span', 'Finds the date and time a time span before a given date.', 'Dates', 'task3', 'end date', 'time span', 1, 2, 2),
(4, 'Distance of Two Dates', 'Finds how far apart two dates and times are.', 'Dates', 'task4', 'one date', 'other date', 1, 1, 1),
(5, 'End of a Duration', 'Finds when a duration that starts at a given date ends.', 'Durations', 'task5', 'duration', 'start date', 2, 1, 1),
(6, 'Start of a Duration', 'Finds when a duration that ends at a given date starts.', 'Durations', 'task6', 'duration', 'end date', 2, 1, 2),
(7, 'Sum of Time Spans', 'Adds two time spans.', 'Time Spans', 'task7', 'first time span', 'second time span', 2, 2, 1),
(8, 'Difference of Time Spans', 'Subtracts one time span from another.', 'Time Spans', 'task8', 'first time span', 'second time span', 2, 2, 2);

CREATE TABLE MoonPhases (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Name TEXT NOT NULL,
    Description TEXT NOT NULL,
    DescriptionEx TEXT NOT NULL
);
INSERT INTO MoonPhases (ID, Name, Description, DescriptionEx) VALUES
(1, 'New Moon', 'The Moon lies between the Earth and the Sun and its lit side cannot be seen.', 'Age about 0 days.'),
(2, 'Waxing Crescent', 'A thin sliver of the Moon is lit on the right, growing each night.', 'Age about 4 days.'),
(3, 'First Quarter', 'The right half of the Moon is lit.', 'Age about 7 days.'),
(4, 'Waxing Gibbous', 'More than half of the Moon is lit, growing each night.', 'Age about 11 days.'),
(5, 'Full Moon', 'The whole face of the Moon is lit.', 'Age about 15 days.'),
(6, 'Waning Gibbous', 'More than half of the Moon is lit, shrinking each night.', 'Age about 18 days.'),
(7, 'Last Quarter', 'The left half of the Moon is lit.', 'Age about 22 days.'),
(8, 'Waning Crescent', 'A thin sliver of the Moon is lit on the left, shrinking each night.', 'Age about 26 days.');
