create table detail (
    id integer primary key autoincrement,
    name text,
    birth date,
    email text,
    phone text,
    mobile text,
    bp text,
    address text,
    pc text,
    demo text
);
