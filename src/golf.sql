CREATE TABLE subcourses_table (
    rowguid TEXT PRIMARY KEY,
    name TEXT,
    address1 TEXT,
    city TEXT,
    state TEXT,
    zip TEXT,
    mens_rating TEXT,
    mens_slope TEXT,
    ladies_rating TEXT,
    ladies_slope TEXT,
    holes TEXT,
    mens_par9 TEXT,
    mens_par TEXT,
    ladies_par9 TEXT,
    ladies_par TEXT,
    dress_code TEXT,
    course_type TEXT
);
