Part of the OMSI stand-in (stubs/omsi): scenery object

[mesh]
laterne.o3d
