// stubs/EFCore: Visual Basic's string comparison in a LINQ query (x.Versione >= "2024000" compiles to
// Operators.CompareString(a, b, textCompare) >= 0), which EF Core 8 translates and EF Core 3.1 does not:
// here it becomes the SQL CASE WHEN a = b THEN 0 WHEN a > b THEN 1 ELSE -1 END, compared with 0 by the caller's
// operator. Registered by EFCoreStubOptionsExtension.
// Also x.Key.Equals(value) where Visual Basic boxes the value to Object (a Short key with an Integer value): EF Core 8
// compares the column with such an object parameter, EF Core 3.1 makes it FALSE; ObjectEqualsTranslator does as 8 does.
using System.Collections.Generic;
using System.Reflection;
using Microsoft.EntityFrameworkCore.Query;
using Microsoft.EntityFrameworkCore.Query.SqlExpressions;

namespace Microsoft.EntityFrameworkCore.Infrastructure
{
    public class EFCoreStubMethodCallTranslatorPlugin : IMethodCallTranslatorPlugin
    {
        public EFCoreStubMethodCallTranslatorPlugin(ISqlExpressionFactory sqlExpressionFactory)
        {
            Translators = new IMethodCallTranslator[] { new CompareStringTranslator(sqlExpressionFactory), new ObjectEqualsTranslator(sqlExpressionFactory) };
        }

        public IEnumerable<IMethodCallTranslator> Translators { get; }
    }

    public class CompareStringTranslator : IMethodCallTranslator
    {
        private readonly ISqlExpressionFactory _sql;

        public CompareStringTranslator(ISqlExpressionFactory sqlExpressionFactory)
        {
            _sql = sqlExpressionFactory;
        }

        public SqlExpression Translate(SqlExpression instance, MethodInfo method, IReadOnlyList<SqlExpression> arguments)
        {
            if (method.Name != "CompareString" || method.DeclaringType?.FullName != "Microsoft.VisualBasic.CompilerServices.Operators")
                return null;
            var a = arguments[0];
            var b = arguments[1];
            return _sql.Case(
                new[]
                {
                    new CaseWhenClause(_sql.Equal(a, b), _sql.Constant(0)),
                    new CaseWhenClause(_sql.GreaterThan(a, b), _sql.Constant(1)),
                },
                _sql.Constant(-1));
        }
    }

    public class ObjectEqualsTranslator : IMethodCallTranslator
    {
        private readonly ISqlExpressionFactory _sql;

        public ObjectEqualsTranslator(ISqlExpressionFactory sqlExpressionFactory)
        {
            _sql = sqlExpressionFactory;
        }

        public SqlExpression Translate(SqlExpression instance, MethodInfo method, IReadOnlyList<SqlExpression> arguments)
        {
            if (method.Name != nameof(object.Equals) || instance == null || arguments.Count != 1)
                return null;
            var right = arguments[0];
            if (right is SqlUnaryExpression u && u.OperatorType == System.Linq.Expressions.ExpressionType.Convert && u.Type == typeof(object))
                right = u.Operand;
            if (right.Type != instance.Type && (right is SqlParameterExpression || right is SqlConstantExpression))
                return _sql.Equal(instance, right);
            return null;
        }
    }
}
