<?xml version="1.0" encoding="utf-8"?>
<!-- Shows a series' ISAF XRR results file (SailingXRR) as an HTML table in a browser:
     one row per boat in series rank order, one column per race (discards in brackets), net points. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="utf-8" indent="yes"/>

  <xsl:key name="boat" match="/SailingXRR/Boat" use="@BoatID"/>
  <xsl:key name="team" match="/SailingXRR/Team" use="@TeamID"/>
  <xsl:key name="person" match="/SailingXRR/Person" use="@PersonID"/>

  <xsl:template match="/">
    <html>
      <head>
        <title><xsl:value-of select="SailingXRR/Event/@Title"/></title>
        <style type="text/css">
          body { font-family: sans-serif; }
          table { border-collapse: collapse; }
          th, td { border: 1px solid #999; padding: 2px 6px; text-align: center; }
          td.left { text-align: left; }
        </style>
      </head>
      <body>
        <xsl:apply-templates select="SailingXRR/Event"/>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="Event">
    <xsl:variable name="races" select="Race"/>
    <h1><xsl:value-of select="@Title"/></h1>
    <xsl:for-each select="Division">
      <xsl:variable name="division" select="."/>
      <table>
        <tr>
          <th>Rank</th>
          <th>Sail No</th>
          <th>Boat</th>
          <th>Helm</th>
          <th>Crew</th>
          <xsl:for-each select="$races">
            <th>
              Race <xsl:value-of select="@RaceNumber"/><br/>
              <xsl:value-of select="concat(substring(@RaceStartDate, 7, 2), '/', substring(@RaceStartDate, 5, 2), '/', substring(@RaceStartDate, 1, 4))"/><br/>
              <xsl:value-of select="@RaceStatus"/>
            </th>
          </xsl:for-each>
          <th>Net points</th>
        </tr>
        <xsl:for-each select="SeriesResult">
          <xsl:sort select="@Rank" data-type="number"/>
          <xsl:variable name="teamID" select="@TeamID"/>
          <xsl:variable name="team" select="key('team', $teamID)"/>
          <xsl:variable name="boat" select="key('boat', $team/@BoatID)"/>
          <tr>
            <td><xsl:value-of select="@Rank"/><xsl:if test="@Tied = 'true'">=</xsl:if></td>
            <td class="left"><xsl:value-of select="$boat/@SailNumber"/></td>
            <td class="left"><xsl:value-of select="$boat/@BoatName"/></td>
            <td class="left">
              <xsl:for-each select="key('person', $team/Crew[@Position = 'Skipper']/@PersonID)">
                <xsl:value-of select="concat(@GivenName, ' ', @FamilyName)"/>
              </xsl:for-each>
            </td>
            <td class="left">
              <xsl:for-each select="key('person', $team/Crew[@Position = 'Crew']/@PersonID)">
                <xsl:value-of select="concat(@GivenName, ' ', @FamilyName)"/>
              </xsl:for-each>
            </td>
            <xsl:for-each select="$races">
              <xsl:variable name="result" select="$division/RaceResult[@TeamID = $teamID and @RaceID = current()/@RaceID]"/>
              <td>
                <xsl:if test="$result">
                  <xsl:variable name="score">
                    <xsl:value-of select="$result/@RacePoints"/>
                    <xsl:if test="$result/@ScoreCode != '' and $result/@ScoreCode != 'FIN'">
                      <xsl:value-of select="concat(' ', $result/@ScoreCode)"/>
                    </xsl:if>
                  </xsl:variable>
                  <xsl:choose>
                    <xsl:when test="$result/@Discard = 'true'">(<xsl:value-of select="$score"/>)</xsl:when>
                    <xsl:otherwise><xsl:value-of select="$score"/></xsl:otherwise>
                  </xsl:choose>
                </xsl:if>
              </td>
            </xsl:for-each>
            <td><xsl:value-of select="@NetPoints"/></td>
          </tr>
        </xsl:for-each>
      </table>
    </xsl:for-each>
  </xsl:template>
</xsl:stylesheet>
