// stubs/EFCore: Queryable.ElementAt / ElementAtOrDefault on a query (what Visual Basic compiles query(i) to),
// which EF Core 8 translates and EF Core 3.1 refuses: before EF Core's own preprocessing the call becomes
// query.Skip(i).First() / .FirstOrDefault(), the same row. Registered by EFCoreStubOptionsExtension.
using System.Linq;
using System.Linq.Expressions;
using Microsoft.EntityFrameworkCore.Query;
using Microsoft.EntityFrameworkCore.Query.Internal;

namespace Microsoft.EntityFrameworkCore.Infrastructure
{
    public class EFCoreStubQueryTranslationPreprocessorFactory : RelationalQueryTranslationPreprocessorFactory
    {
        private readonly QueryTranslationPreprocessorDependencies _dependencies;
        private readonly RelationalQueryTranslationPreprocessorDependencies _relationalDependencies;

        public EFCoreStubQueryTranslationPreprocessorFactory(QueryTranslationPreprocessorDependencies dependencies,
            RelationalQueryTranslationPreprocessorDependencies relationalDependencies)
            : base(dependencies, relationalDependencies)
        {
            _dependencies = dependencies;
            _relationalDependencies = relationalDependencies;
        }

        public override QueryTranslationPreprocessor Create(QueryCompilationContext queryCompilationContext)
            => new EFCoreStubQueryTranslationPreprocessor(_dependencies, _relationalDependencies, queryCompilationContext);
    }

    public class EFCoreStubQueryTranslationPreprocessor : RelationalQueryTranslationPreprocessor
    {
        public EFCoreStubQueryTranslationPreprocessor(QueryTranslationPreprocessorDependencies dependencies,
            RelationalQueryTranslationPreprocessorDependencies relationalDependencies, QueryCompilationContext queryCompilationContext)
            : base(dependencies, relationalDependencies, queryCompilationContext)
        {
        }

        /// <summary>
        /// Unlike the library's preprocessor, this one rewrites the tree before base processing:
        /// each Queryable.ElementAt(source, i) becomes Skip(source, i).First(), and
        /// ElementAtOrDefault becomes FirstOrDefault. The source is visited first, so calls nested
        /// inside it are rewritten too, while the index argument is passed on unvisited.
        /// </summary>
        public override Expression Process(Expression query) => base.Process(new ElementAtRewriter().Visit(query));

        private sealed class ElementAtRewriter : ExpressionVisitor
        {
            protected override Expression VisitMethodCall(MethodCallExpression node)
            {
                if (node.Method.DeclaringType == typeof(Queryable)
                    && (node.Method.Name == nameof(Queryable.ElementAt) || node.Method.Name == nameof(Queryable.ElementAtOrDefault)))
                {
                    var type = node.Method.GetGenericArguments()[0];
                    var source = Visit(node.Arguments[0]);
                    var skipped = Expression.Call(typeof(Queryable), nameof(Queryable.Skip), new[] { type }, source, node.Arguments[1]);
                    var first = node.Method.Name == nameof(Queryable.ElementAt) ? nameof(Queryable.First) : nameof(Queryable.FirstOrDefault);
                    return Expression.Call(typeof(Queryable), first, new[] { type }, skipped);
                }
                return base.VisitMethodCall(node);
            }
        }
    }
}
