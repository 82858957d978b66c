-- SRVSUPPORT\blank.mdb: the empty database CreateDB copies for every database it makes.
VACUUM;
