' The programs keep their state in module globals: no two tests run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
