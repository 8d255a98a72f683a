Imports Xunit

' The program keeps its connection and current model in shared state (NorleNix.Common), as one
' running iGMP6 does: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
