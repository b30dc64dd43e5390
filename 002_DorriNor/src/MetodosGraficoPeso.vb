' Declares only an empty module, so it adds no behavior or shared state.
Imports FormTranslator
Imports GalriRel
Imports DorriNor.CommonEnumerations
Imports System.Windows.Forms
Imports ZedGraph


Module MetodosGraficoPeso

End Module
