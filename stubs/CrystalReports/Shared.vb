' Stand-in for the Crystal Reports renderer's CrystalDecisions.Shared namespace: the program imports it but uses
' none of its members, so it is empty.
Namespace Global.CrystalDecisions.Shared
End Namespace
