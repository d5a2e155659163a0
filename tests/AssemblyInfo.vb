' The forms run on one thread, one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
