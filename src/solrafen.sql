-- Server database (MySQL / MariaDB) to which Registro_red reports each bout in network mode.
CREATE DATABASE IF NOT EXISTS solrafen;
USE solrafen;

CREATE TABLE IF NOT EXISTS combate (
    combate VARCHAR(20),
    num_combate VARCHAR(20),
    cancha VARCHAR(20),
    estado VARCHAR(20),
    fecha DATE,
    hora VARCHAR(10),
    comentario VARCHAR(100),
    codigo VARCHAR(100),
    azul INT,
    rojo INT,
    gana VARCHAR(10)
);

-- parametrosform's Test button reads the first row and expects 'asinoma'.
CREATE TABLE IF NOT EXISTS test (
    valor VARCHAR(20)
);
DELETE FROM test;
INSERT INTO test (valor) VALUES ('asinoma');
