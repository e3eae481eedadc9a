' The tests share one running site and one database, and the pages number new rows from the last one: run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
