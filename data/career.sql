-- career.dat: an empty database, the start of a new league's working save (saves\working.pbb); its tables are copied in from the roster file.
VACUUM;
