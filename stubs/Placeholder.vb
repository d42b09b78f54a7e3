' Placeholder so that the stand-in library builds before its first stand-in lands (issue 3 removes it).
Friend Module Placeholder
End Module
