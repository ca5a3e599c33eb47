' The tests open windows, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
