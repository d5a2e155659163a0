-- Local database of the court (C:\solrafen\bd.mdb). configuracion keeps the column order that
-- menuform.Cargarparametros reads by index 0 to 20.
CREATE TABLE configuracion (
    id_configuracion INTEGER PRIMARY KEY,
    hacersonidoiniciar TEXT,
    sonidoiniciar TEXT,
    Hacersonidopunto TEXT,
    sonidopunto TEXT,
    nround TEXT,
    segundosround TEXT,
    Segundosdescanso TEXT,
    narbitro TEXT,
    Coincidencia TEXT,
    Puntooro TEXT,
    preinfantiles TEXT,
    coneccion TEXT,
    ncanchas TEXT,
    urlserver TEXT,
    tiempocoincidencia TEXT,
    puertocom TEXT,
    minpetos TEXT,
    ipservidor TEXT,
    userservidor TEXT,
    passwordservidor TEXT,
    cuentaregresiva TEXT
);

INSERT INTO configuracion VALUES (1, 'no', '', 'no', '', '3', '120', '60', '4', '2', 'no', 'no', 'no', '1', '', '700', '/dev/ttyUSB0', '30', '127.0.0.1', 'cancha', 'cancha', 'no');

CREATE TABLE jueces (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    Rut TEXT,
    Nombre TEXT,
    Visible TEXT
);

CREATE TABLE combate (
    num_combate TEXT,
    codigo TEXT,
    fecha TEXT,
    horainicio TEXT,
    cronometrista TEXT,
    juez1 TEXT,
    juez2 TEXT,
    juez3 TEXT,
    juez4 TEXT,
    juezcentro TEXT,
    cancha TEXT
);

CREATE TABLE detalle_combate (
    codigo TEXT,
    accion TEXT,
    competidor TEXT,
    tiempo TEXT,
    round TEXT
);

CREATE TABLE ejercicio_arbitros (
    codigo TEXT,
    numcombate TEXT,
    fecha TEXT,
    hora TEXT,
    juez TEXT,
    accion TEXT,
    tiempocombate TEXT,
    round TEXT
);
