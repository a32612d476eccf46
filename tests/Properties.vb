' The program's forms share one UI thread and one settings store: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
