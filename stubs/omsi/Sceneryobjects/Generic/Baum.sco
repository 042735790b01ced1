Part of the OMSI stand-in (stubs/omsi): scenery object

[mesh]
baum.o3d
