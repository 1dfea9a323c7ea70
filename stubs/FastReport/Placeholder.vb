' Stand-in for FastReport, which no registry here serves.
Namespace FastReport
End Namespace
