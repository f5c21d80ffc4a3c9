' The tools' windows share one UI thread, the working folder and the process, so tests run one
' at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
