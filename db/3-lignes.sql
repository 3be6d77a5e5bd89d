-- Rows a first start needs.
-- configuration: fresh-install state (horizon 0, ddal and drpr null); loan numbers restart at 1 on the first loan.
insert into configuration values('2000-01-01', 0, 0, 0, null, null, null, null, null, null, null, null, 0, null, null);
-- conf_email: mail goes through the SMTP server of this machine.
insert into conf_email values(0, 'localhost', 2525, 0, null, null, null, null, null, null, null, null, null, null, null, ',');
-- The user that the login window is pre-filled with, every right (administration, parameters, borrowers,
-- items, loans, quick movements), local password, id built as the Users window builds it (password & name).
insert into utilisateurs values('DRANOTRAADMIN', 'ADMIN', 'Dranotra', 'DRANOTRA', '1111110000', null, 1, null, 'DRANOTRA');
