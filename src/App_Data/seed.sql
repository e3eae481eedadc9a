-- First data of the beldaria database (T-SQL), run after schema.sql: the three user types the
-- application knows (permisos 1 Administrador, 2 coordinador, 3 inscrito) and one administrator,
-- who logs in with the email admin@beldaria.local and the password admin.

INSERT INTO [tipos] ([tipo], [color], [permisos]) VALUES ('Administrador', 'FF9999', 1);
INSERT INTO [tipos] ([tipo], [color], [permisos]) VALUES ('coordinador', '99CCFF', 2);
INSERT INTO [tipos] ([tipo], [color], [permisos]) VALUES ('inscrito', 'CCFFCC', 3);

INSERT INTO [usuarios] ([Id], [clave], [email], [nombre], [apellidos], [tipo])
SELECT '00000000T', 'admin', 'admin@beldaria.local', 'Administrador', 'Beldaria', [Id] FROM [tipos] WHERE [permisos] = 1;
