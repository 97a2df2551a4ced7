// stubs/EFCore: what puts the EF Core 8 mapping of the models into force on EF Core 3.1.8.
// The model libraries' contexts configure themselves with optionsBuilder.UseSqlServer(connString).
// The UseSqlServer below (global namespace, so the C# compiler takes it before the one imported
// from Microsoft.EntityFrameworkCore; same parameters, same result) calls EF Core's own UseSqlServer
// and adds EFCoreStubOptionsExtension, which registers with EF Core:
//  - EFCoreStubConventions: [Keyless], [PrimaryKey] and [Unicode] applied as data annotations;
//  - EFCoreStubTypeMappingSourcePlugin: DateOnly on a SQL "date" column through a DateTime converter;
//  - EFCoreStubMethodCallTranslatorPlugin: Visual Basic's string comparison operators (CompareStringTranslator.cs);
//  - EFCoreStubQueryTranslationPreprocessorFactory: ElementAt / ElementAtOrDefault on a query (ElementAtPreprocessor.cs).
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Reflection;
using Microsoft.EntityFrameworkCore;
using Microsoft.EntityFrameworkCore.Infrastructure;
using Microsoft.EntityFrameworkCore.Metadata;
using Microsoft.EntityFrameworkCore.Metadata.Builders;
using Microsoft.EntityFrameworkCore.Metadata.Conventions;
using Microsoft.EntityFrameworkCore.Metadata.Conventions.Infrastructure;
using Microsoft.EntityFrameworkCore.SqlServer.Storage.Internal;
using Microsoft.EntityFrameworkCore.Storage;
using Microsoft.EntityFrameworkCore.Storage.ValueConversion;
using Microsoft.Extensions.DependencyInjection;

/// <summary>UseSqlServer as the model contexts call it, with the EF Core 8 mapping added.</summary>
public static class EFCoreStubSqlServerExtensions
{
    public static DbContextOptionsBuilder UseSqlServer(this DbContextOptionsBuilder optionsBuilder,
        string connectionString, Action<SqlServerDbContextOptionsBuilder> sqlServerOptionsAction = null)
    {
        SqlServerDbContextOptionsExtensions.UseSqlServer(optionsBuilder, connectionString, sqlServerOptionsAction);
        return optionsBuilder.UseEFCoreStub();
    }
}

namespace Microsoft.EntityFrameworkCore
{
    public static class EFCoreStubOptionsBuilderExtensions
    {
        /// <summary>Adds the EF Core 8 attributes and DateOnly mapping to the options.</summary>
        public static DbContextOptionsBuilder UseEFCoreStub(this DbContextOptionsBuilder optionsBuilder)
        {
            ((IDbContextOptionsBuilderInfrastructure)optionsBuilder).AddOrUpdateExtension(
                optionsBuilder.Options.FindExtension<EFCoreStubOptionsExtension>() ?? new EFCoreStubOptionsExtension());
            return optionsBuilder;
        }
    }
}

namespace Microsoft.EntityFrameworkCore.Infrastructure
{
    public class EFCoreStubOptionsExtension : IDbContextOptionsExtension
    {
        private DbContextOptionsExtensionInfo _info;

        public DbContextOptionsExtensionInfo Info => _info ??= new ExtensionInfo(this);

        public void ApplyServices(IServiceCollection services)
        {
            new EntityFrameworkRelationalServicesBuilder(services)
                .TryAdd<IConventionSetPlugin, EFCoreStubConventionSetPlugin>()
                .TryAdd<IRelationalTypeMappingSourcePlugin, EFCoreStubTypeMappingSourcePlugin>()
                .TryAdd<Microsoft.EntityFrameworkCore.Query.IMethodCallTranslatorPlugin, EFCoreStubMethodCallTranslatorPlugin>();
            // The provider may have put its factory in first: this one takes its place.
            var factory = services.FirstOrDefault(d => d.ServiceType == typeof(Microsoft.EntityFrameworkCore.Query.IQueryTranslationPreprocessorFactory));
            if (factory != null) services.Remove(factory);
            services.Add(new ServiceDescriptor(typeof(Microsoft.EntityFrameworkCore.Query.IQueryTranslationPreprocessorFactory),
                typeof(EFCoreStubQueryTranslationPreprocessorFactory), factory?.Lifetime ?? ServiceLifetime.Singleton));
        }

        public void Validate(IDbContextOptions options)
        {
        }

        private sealed class ExtensionInfo : DbContextOptionsExtensionInfo
        {
            public ExtensionInfo(IDbContextOptionsExtension extension) : base(extension)
            {
            }

            public override bool IsDatabaseProvider => false;

            public override string LogFragment => "using EFCoreStub ";

            public override long GetServiceProviderHashCode() => 0x45464353;

            public override void PopulateDebugInfo(IDictionary<string, string> debugInfo)
            {
                debugInfo["EFCoreStub"] = "1";
            }
        }
    }

    public class EFCoreStubConventionSetPlugin : IConventionSetPlugin
    {
        public ConventionSet ModifyConventions(ConventionSet conventionSet)
        {
            var conventions = new EFCoreStubConventions();
            conventionSet.EntityTypeAddedConventions.Add(conventions);
            conventionSet.PropertyAddedConventions.Add(conventions);
            // EF Core 3.1 refuses every composite key from data annotations when the model is
            // finalized; EF Core 8 accepts the one that [PrimaryKey] names. Same check, less those.
            var finalized = conventionSet.ModelFinalizedConventions;
            for (var i = 0; i < finalized.Count; i++)
                if (finalized[i] is KeyAttributeConvention)
                    finalized[i] = conventions;
            return conventionSet;
        }
    }

    /// <summary>[Keyless], [PrimaryKey] and [Unicode], read as EF Core 8 reads them (data annotations:
    /// what OnModelCreating configures wins over them).</summary>
    public class EFCoreStubConventions : IEntityTypeAddedConvention, IPropertyAddedConvention, IModelFinalizedConvention
    {
        public void ProcessModelFinalized(IConventionModelBuilder modelBuilder,
            IConventionContext<IConventionModelBuilder> context)
        {
            foreach (var entityType in modelBuilder.Metadata.GetEntityTypes())
            {
                if (entityType.FindPrimaryKey()?.Properties.Count > 1
                    && entityType.GetPrimaryKeyConfigurationSource() == ConfigurationSource.DataAnnotation
                    && entityType.ClrType?.GetCustomAttribute<PrimaryKeyAttribute>(true) == null)
                    throw new InvalidOperationException("Entity type '" + entityType.DisplayName()
                        + "' has composite primary key defined with data annotations. To set composite primary key, use fluent API.");
            }
        }

        public void ProcessEntityTypeAdded(IConventionEntityTypeBuilder entityTypeBuilder,
            IConventionContext<IConventionEntityTypeBuilder> context)
        {
            var clrType = entityTypeBuilder.Metadata.ClrType;
            if (clrType == null)
                return;
            if (clrType.GetCustomAttribute<KeylessAttribute>(true) != null)
                entityTypeBuilder.HasNoKey(fromDataAnnotation: true);
            else
                TrySetPrimaryKey(entityTypeBuilder);
        }

        public void ProcessPropertyAdded(IConventionPropertyBuilder propertyBuilder,
            IConventionContext<IConventionPropertyBuilder> context)
        {
            var property = propertyBuilder.Metadata;
            var member = (MemberInfo)property.PropertyInfo ?? property.FieldInfo;
            var unicode = member?.GetCustomAttribute<UnicodeAttribute>(true);
            if (unicode != null)
                propertyBuilder.IsUnicode(unicode.IsUnicode, fromDataAnnotation: true);

            // Properties come after the entity type, and [Key] on each of them makes a key of its
            // own: [PrimaryKey], in its order, is set again once all its properties are there.
            var entityTypeBuilder = ((IConventionEntityType)property.DeclaringEntityType).Builder;
            if (entityTypeBuilder != null)
                TrySetPrimaryKey(entityTypeBuilder);
        }

        private static void TrySetPrimaryKey(IConventionEntityTypeBuilder entityTypeBuilder)
        {
            var primaryKey = entityTypeBuilder.Metadata.ClrType?.GetCustomAttribute<PrimaryKeyAttribute>(true);
            if (primaryKey == null)
                return;
            var properties = primaryKey.PropertyNames.Select(n => entityTypeBuilder.Metadata.FindProperty(n)).ToList();
            var current = entityTypeBuilder.Metadata.FindPrimaryKey()?.Properties;
            if (properties.All(p => p != null) && (current == null || !current.SequenceEqual(properties)))
                entityTypeBuilder.PrimaryKey(properties, fromDataAnnotation: true);
        }
    }
}

namespace Microsoft.EntityFrameworkCore.Storage
{
    /// <summary>DateOnly on a SQL Server "date" column, stored as DateTime at midnight.</summary>
    public class EFCoreStubTypeMappingSourcePlugin : IRelationalTypeMappingSourcePlugin
    {
        private static readonly ValueConverter<DateOnly, DateTime> DateOnlyConverter =
            new ValueConverter<DateOnly, DateTime>(d => d.ToDateTimeAtMidnight(), d => DateOnly.FromDateTime(d));

        public RelationalTypeMapping FindMapping(in RelationalTypeMappingInfo mappingInfo)
        {
            if (mappingInfo.ClrType != typeof(DateOnly))
                return null;
#pragma warning disable EF1001 // the SQL Server provider's own date mapping
            return (RelationalTypeMapping)new SqlServerDateTimeTypeMapping("date", DbType.Date).Clone(DateOnlyConverter);
#pragma warning restore EF1001
        }
    }
}
