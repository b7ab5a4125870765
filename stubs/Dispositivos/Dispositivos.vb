' The device stand-ins of this project are native libraries (ezttnt.c, winspool.c): the project
' builds them and hands them on to the programs that reference it. This assembly holds no code.
