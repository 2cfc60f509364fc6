' States how a trial is limited: not at all, by time, or by number of runs.
Imports System.Runtime.InteropServices

<ComVisible(True), _
Guid("37277434-F3D7-48dd-ACC8-E758255B1108")> _
Public Enum TrialRestriction
    None = 0
    Time = 1
    Runs = 2
End Enum
