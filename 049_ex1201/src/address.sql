create table detail (
    id integer primary key autoincrement,
    name text collate jet,
    birth date check (birth is null or isdate(birth)),
    email text collate jet,
    phone text collate jet,
    mobile text collate jet,
    bp text collate jet,
    address text collate jet,
    pc text collate jet,
    demo text collate jet
);
