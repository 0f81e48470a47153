' The tests share the settings files next to the test host and the databases behind them, so they
' run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
