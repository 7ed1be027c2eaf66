-- user.dat: an empty database, the start of the coach and commissioner files (*.coa); their tables are copied in from setup\default.dat.
VACUUM;
