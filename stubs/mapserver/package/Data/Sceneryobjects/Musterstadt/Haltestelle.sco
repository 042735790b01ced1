Sample scenery object of the map server stand-in (stubs/mapserver)

[friendlyname]
Haltestelle Musterstadt

[mesh]
haltestelle.o3d
