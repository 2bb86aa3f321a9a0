' Stand-in for nsoftware.System.dll. The program calls nothing in it: Module1 only checks that
' the file stands in the program folder, so this assembly is deliberately empty.
