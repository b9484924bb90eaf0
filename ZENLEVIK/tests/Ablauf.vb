' The program's forms share one thread and one set of settings, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
