' The program's state is global and its forms share one display: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
