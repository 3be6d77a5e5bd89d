-- TO_DATE(text, format) as the Oracle branch of FcDate writes it (Declarations.vb), for example
-- TO_DATE('5/3/2024','DD/MM/YYYY') and TO_DATE('5/3/2024 9:7:3','DD/MM/YYYY HH24:MI:SS').
-- The Oracle format elements are turned into STR_TO_DATE ones; the time is kept.
create function to_date(texte varchar(100), format varchar(100)) returns datetime deterministic
  return str_to_date(texte,
    replace(replace(replace(replace(replace(replace(upper(format),
      'HH24', '%H'), 'YYYY', '%Y'), 'MI', '%i'), 'MM', '%m'), 'DD', '%d'), 'SS', '%s'));
