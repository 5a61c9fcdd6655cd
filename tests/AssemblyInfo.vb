' The forms share one display and each thread's default form instances, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
