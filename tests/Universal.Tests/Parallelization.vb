' The program reads its database from settings files next to the exe (here the test host's folder),
' one set for the whole process, and the tests of the company start, the data classes and the forms
' each point them at their own database: the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
