Imports Xunit

' The tests share SQLite's process-wide function list and one display: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
