' 015's tests share one running program (its main frame, caches and settings): they run one at a time in one fixed order.
<Assembly: Xunit.CollectionBehavior(Xunit.CollectionBehavior.CollectionPerAssembly)>
