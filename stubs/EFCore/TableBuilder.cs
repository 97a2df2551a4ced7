// stubs/EFCore: the EF Core 7-8 table builder overloads, ToTable(tb => ...) and ToTable(name, tb => ...)
// with tb.HasTrigger(name), for EF Core 3.1.8. A declared trigger is kept as an annotation only:
// EF Core 3.1 reads generated values back without a bare OUTPUT clause, so saves to a table with
// a trigger need nothing more.
using System;
using System.Collections.Generic;
using Microsoft.EntityFrameworkCore.Metadata.Builders;

namespace Microsoft.EntityFrameworkCore.Metadata.Builders
{
    /// <summary>Configures the table that an entity type maps to.</summary>
    public class TableBuilder<TEntity> where TEntity : class
    {
        public const string TriggersAnnotation = "EFCoreStub:Triggers";

        public TableBuilder(EntityTypeBuilder<TEntity> entityTypeBuilder)
        {
            EntityTypeBuilder = entityTypeBuilder;
        }

        public EntityTypeBuilder<TEntity> EntityTypeBuilder { get; }

        /// <summary>Declares a trigger on the table (kept in the model as an annotation).</summary>
        public TableBuilder<TEntity> HasTrigger(string modelName)
        {
            var entityType = EntityTypeBuilder.Metadata;
            var triggers = new List<string>((string[])entityType[TriggersAnnotation] ?? new string[0]);
            if (!triggers.Contains(modelName))
                triggers.Add(modelName);
            entityType.SetAnnotation(TriggersAnnotation, triggers.ToArray());
            return this;
        }
    }
}

namespace Microsoft.EntityFrameworkCore
{
    public static class EFCoreStubTableBuilderExtensions
    {
        /// <summary>Configures the table of the entity type, keeping the name it has.</summary>
        public static EntityTypeBuilder<TEntity> ToTable<TEntity>(this EntityTypeBuilder<TEntity> entityTypeBuilder,
            Action<TableBuilder<TEntity>> buildAction) where TEntity : class
        {
            buildAction(new TableBuilder<TEntity>(entityTypeBuilder));
            return entityTypeBuilder;
        }

        /// <summary>Maps the entity type to the named table and configures it.</summary>
        public static EntityTypeBuilder<TEntity> ToTable<TEntity>(this EntityTypeBuilder<TEntity> entityTypeBuilder,
            string name, Action<TableBuilder<TEntity>> buildAction) where TEntity : class
        {
            entityTypeBuilder.ToTable(name);
            buildAction(new TableBuilder<TEntity>(entityTypeBuilder));
            return entityTypeBuilder;
        }
    }
}
