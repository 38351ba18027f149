-- TalriVex database (PostgreSQL): the catalogue of states, municipalities and localities that the
-- pages list, and the tables Alumnos and Directivos that the CrudCSE service fills.
CREATE TABLE IF NOT EXISTS estados (
    clv_estado integer PRIMARY KEY,
    nombre varchar(100) NOT NULL
);
CREATE TABLE IF NOT EXISTS municipios (
    clv_estado integer REFERENCES estados,
    clv_municipio integer,
    nombre varchar(100) NOT NULL,
    PRIMARY KEY (clv_estado, clv_municipio)
);
CREATE TABLE IF NOT EXISTS localidades (
    clv_estado integer,
    clv_municipio integer,
    clv_localidad integer,
    nombre varchar(100) NOT NULL,
    PRIMARY KEY (clv_estado, clv_municipio, clv_localidad),
    FOREIGN KEY (clv_estado, clv_municipio) REFERENCES municipios
);
CREATE TABLE IF NOT EXISTS alumnos (
    id varchar(20) PRIMARY KEY,
    nombre varchar(100),
    paterno text,
    materno text,
    rfc text,
    curp text,
    sexo varchar(10),
    clv_estado integer,
    clv_municipio integer,
    clv_localidad integer,
    FOREIGN KEY (clv_estado, clv_municipio, clv_localidad) REFERENCES localidades
);
CREATE TABLE IF NOT EXISTS directivos (
    id varchar(20) PRIMARY KEY,
    nombre varchar(100),
    paterno text,
    materno text,
    rfc text,
    curp text,
    sexo varchar(10),
    clv_estado integer,
    clv_municipio integer,
    clv_localidad integer,
    FOREIGN KEY (clv_estado, clv_municipio, clv_localidad) REFERENCES localidades
);

INSERT INTO estados VALUES
    (1, 'Aguascalientes'), (9, 'Ciudad de México'), (14, 'Jalisco')
ON CONFLICT DO NOTHING;
INSERT INTO municipios VALUES
    (1, 1, 'Aguascalientes'), (1, 5, 'Jesús María'),
    (9, 2, 'Azcapotzalco'), (9, 15, 'Cuauhtémoc'),
    (14, 39, 'Guadalajara'), (14, 120, 'Zapopan')
ON CONFLICT DO NOTHING;
INSERT INTO localidades VALUES
    (1, 1, 1, 'Aguascalientes'), (1, 1, 239, 'Cañada Grande'), (1, 5, 1, 'Jesús María'),
    (9, 2, 1, 'Azcapotzalco'), (9, 15, 1, 'Cuauhtémoc'),
    (14, 39, 1, 'Guadalajara'), (14, 120, 1, 'Zapopan'), (14, 120, 229, 'Tesistán')
ON CONFLICT DO NOTHING;
