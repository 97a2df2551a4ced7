' Completes the TableAdapters of ZScaTe: the plumbing (adapter, connection, command collection) that no designer piece holds.
Option Strict Off
Option Explicit On

Namespace ZScaTeTableAdapters



End Namespace
