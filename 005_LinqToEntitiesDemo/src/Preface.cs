using System;

namespace LinqToEntitiesDemo
{
    /// <summary>
    /// How urgent a preface has become; 0, the default, means not urgent yet.
    /// </summary>
    public enum UrgencyLevels
    {
        MustHaveOtherwiseTypeSetterGonnaKillWritingEntity = 1,
        TypeSetterKillsWritingEntity = 2
    }

    /// <summary>
    /// Someone who owes a preface, and how urgent it is.
    /// </summary>
    public interface NeedForPreface
    {
        UrgencyLevels UrgencyLevel { get; set; }
    }

    /// <summary>
    /// Someone who provides a preface, and when.
    /// </summary>
    public interface PrefaceProvider
    {
        DateTime ProvideDate { get; set; }
    }
}
