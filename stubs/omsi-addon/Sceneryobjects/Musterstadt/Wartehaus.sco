Part of the OMSI addon stand-in (stubs/omsi-addon), the files the sample map needs beyond OMSI: scenery object

[mesh]
wartehaus.o3d
