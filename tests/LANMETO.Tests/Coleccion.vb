' All tests drive one running program, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
